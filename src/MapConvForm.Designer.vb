Partial Class MapConvForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MapConvForm))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolPanel = New System.Windows.Forms.Panel
        Me.MapPictureBox = New System.Windows.Forms.PictureBox
        Me.MainMenu = New System.Windows.Forms.MenuStrip
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveMapMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.GetToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.GetToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.RecentMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GetMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomInMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomOutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReloadMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.TilekolorpngrawToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.NewMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.MainMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetMenuItem18 = New System.Windows.Forms.ToolStripMenuItem
        Me.GetMenuItem19 = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusLabel = New System.Windows.Forms.Label
        Me.OptionsGroup = New System.Windows.Forms.GroupBox
        Me.SourceLabel = New System.Windows.Forms.Label
        Me.TargetLabel = New System.Windows.Forms.Label
        Me.MapSizeY = New System.Windows.Forms.TextBox
        Me.MapSizeX = New System.Windows.Forms.TextBox
        Me.SourceTextBox = New System.Windows.Forms.TextBox
        Me.TargetUnitLabel = New System.Windows.Forms.Label
        Me.ScaleLabel = New System.Windows.Forms.Label
        Me.OffsetLabel = New System.Windows.Forms.Label
        Me.WidthLabel = New System.Windows.Forms.Label
        Me.HeightLabel = New System.Windows.Forms.Label
        Me.DepthLabel = New System.Windows.Forms.Label
        Me.XTextBox = New System.Windows.Forms.TextBox
        Me.YTextBox = New System.Windows.Forms.TextBox
        Me.ZTextBox = New System.Windows.Forms.TextBox
        Me.ScaleTextBox = New System.Windows.Forms.TextBox
        Me.OffsetTextBox = New System.Windows.Forms.TextBox
        Me.NameTextBox = New System.Windows.Forms.TextBox
        Me.SourceUnitLabel = New System.Windows.Forms.Label
        Me.TargetTextBox = New System.Windows.Forms.TextBox
        Me.FormatComboBox = New System.Windows.Forms.ComboBox
        Me.FormatLabel = New System.Windows.Forms.Label
        Me.ProjectionGroup = New System.Windows.Forms.GroupBox
        Me.MainToolStrip = New System.Windows.Forms.ToolStrip
        Me.ProgressBar = New System.Windows.Forms.ToolStripProgressBar
        Me.GetToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.StatusToolLabel = New System.Windows.Forms.ToolStripLabel
        Me.InfoToolLabel = New System.Windows.Forms.ToolStripLabel
        Me.GetToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.GetToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.MainTabs = New System.Windows.Forms.TabControl
        Me.MapTab = New System.Windows.Forms.TabPage
        Me.GetPicture3 = New System.Windows.Forms.PictureBox
        Me.SettingsTab = New System.Windows.Forms.TabPage
        Me.GetButton7 = New System.Windows.Forms.Button
        Me.GetButton8 = New System.Windows.Forms.Button
        Me.GetTabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.MapGrid = New System.Windows.Forms.DataGridView
        Me.GetColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GridColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SetColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SetColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SetColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GridColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetTabPage1 = New System.Windows.Forms.TabPage
        Me.GetDataGridView1 = New System.Windows.Forms.DataGridView
        Me.GetColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SetColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetTabPage2 = New System.Windows.Forms.TabPage
        Me.GetDataGridView2 = New System.Windows.Forms.DataGridView
        Me.GetColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SetColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetTabPage3 = New System.Windows.Forms.TabPage
        Me.GetDataGridView3 = New System.Windows.Forms.DataGridView
        Me.GetColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn50 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn51 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SetColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetTabPage4 = New System.Windows.Forms.TabPage
        Me.GetDataGridView4 = New System.Windows.Forms.DataGridView
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetTabPage52 = New System.Windows.Forms.TabPage
        Me.GetDataGridView5 = New System.Windows.Forms.DataGridView
        Me.GetColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn55 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn56 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn57 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn58 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn59 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn60 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GridColumn61 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn62 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn63 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn64 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetGroupBox1 = New System.Windows.Forms.GroupBox
        Me.GetButton2 = New System.Windows.Forms.Button
        Me.UnitComboBox = New System.Windows.Forms.ComboBox
        Me.UnitLabel = New System.Windows.Forms.Label
        Me.GetButton1 = New System.Windows.Forms.Button
        Me.DatumLabel = New System.Windows.Forms.Label
        Me.IterationUpDown = New System.Windows.Forms.NumericUpDown
        Me.CoordLabel = New System.Windows.Forms.Label
        Me.LimitUpDown = New System.Windows.Forms.NumericUpDown
        Me.GetLabel1 = New System.Windows.Forms.Label
        Me.PrecisionLabel = New System.Windows.Forms.Label
        Me.GetLabel2 = New System.Windows.Forms.Label
        Me.OffsetUpDown = New System.Windows.Forms.NumericUpDown
        Me.PrecisionUpDown = New System.Windows.Forms.NumericUpDown
        Me.ScaleUpDown = New System.Windows.Forms.NumericUpDown
        Me.ToleranceUpDown = New System.Windows.Forms.NumericUpDown
        Me.HeightUpDown = New System.Windows.Forms.NumericUpDown
        Me.ToleranceLabel = New System.Windows.Forms.Label
        Me.WidthUpDown = New System.Windows.Forms.NumericUpDown
        Me.IterationLabel = New System.Windows.Forms.Label
        Me.GetCheckBox1 = New System.Windows.Forms.CheckBox
        Me.GetTabPage6 = New System.Windows.Forms.TabPage
        Me.GetButton5 = New System.Windows.Forms.Button
        Me.GetButton6 = New System.Windows.Forms.Button
        Me.GetPanel1 = New System.Windows.Forms.Panel
        Me.GetPictureBox1 = New System.Windows.Forms.PictureBox
        Me.SetButton3 = New System.Windows.Forms.Button
        Me.GetButton4 = New System.Windows.Forms.Button
        Me.GetLabel3 = New System.Windows.Forms.Label
        Me.GetGroupBox2 = New System.Windows.Forms.GroupBox
        Me.GetRadioButton1 = New System.Windows.Forms.RadioButton
        Me.GetRadioButton2 = New System.Windows.Forms.RadioButton
        Me.GetRadioButton3 = New System.Windows.Forms.RadioButton
        Me.GetRadioButton4 = New System.Windows.Forms.RadioButton
        Me.GetNumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.GetTabPage5 = New System.Windows.Forms.TabPage
        Me.GetGrid6 = New System.Windows.Forms.DataGridView
        Me.GetColumn65 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn66 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn67 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GridColumn68 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn69 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn70 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn71 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GetColumn72 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GridColumn73 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.RadioButton7 = New System.Windows.Forms.RadioButton
        Me.RadioButton8 = New System.Windows.Forms.RadioButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown
        Me.SetTrackBar1 = New System.Windows.Forms.TrackBar
        Me.GetTimer1 = New System.Windows.Forms.Timer(Me._components)
        Me.GetBackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.BackgroundWorker2 = New System.ComponentModel.BackgroundWorker
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.ErrorLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolPanel.SuspendLayout()
        CType(Me.MapPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainMenu.SuspendLayout()
        Me.OptionsGroup.SuspendLayout()
        Me.ProjectionGroup.SuspendLayout()
        Me.MainToolStrip.SuspendLayout()
        Me.MainTabs.SuspendLayout()
        Me.MapTab.SuspendLayout()
        CType(Me.GetPicture3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsTab.SuspendLayout()
        Me.GetTabControl1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.MapGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetTabPage1.SuspendLayout()
        CType(Me.GetDataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetTabPage2.SuspendLayout()
        CType(Me.GetDataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetTabPage3.SuspendLayout()
        CType(Me.GetDataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetTabPage4.SuspendLayout()
        CType(Me.GetDataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetTabPage52.SuspendLayout()
        CType(Me.GetDataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGroupBox1.SuspendLayout()
        CType(Me.IterationUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LimitUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OffsetUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrecisionUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScaleUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToleranceUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeightUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WidthUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetTabPage6.SuspendLayout()
        Me.GetPanel1.SuspendLayout()
        CType(Me.GetPictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetGroupBox2.SuspendLayout()
        CType(Me.GetNumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GetTabPage5.SuspendLayout()
        CType(Me.GetGrid6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage11.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SetTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolPanel
        '
        Me.ToolPanel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolPanel.AutoScroll = True
        Me.ToolPanel.Controls.Add(Me.MapPictureBox)
        Me.ToolPanel.Location = New System.Drawing.Point(12, 27)
        Me.ToolPanel.Name = StringDecryptor.DecryptString(-596718582)
        Me.ToolPanel.Size = New System.Drawing.Size(496, 500)
        Me.ToolPanel.TabIndex = 7
        '
        'MapPictureBox
        '
        Me.MapPictureBox.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.MapPictureBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.MapPictureBox.Location = New System.Drawing.Point(3, 3)
        Me.MapPictureBox.Name = StringDecryptor.DecryptString(-596718567)
        Me.MapPictureBox.Size = New System.Drawing.Size(490, 493)
        Me.MapPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.MapPictureBox.TabIndex = 2
        Me.MapPictureBox.TabStop = False
        '
        'MainMenu
        '
        Me.MainMenu.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.MainMenu.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenuItem, Me.ViewMenuItem, Me.ToolsMenuItem, Me.GetToolStripMenuItem1, Me.MainMenuItem5, Me.GetToolStripMenuItem5, Me.ErrorLogToolStripMenuItem})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = StringDecryptor.DecryptString(-596718549)
        Me.MainMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MainMenu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.MainMenu.Size = New System.Drawing.Size(784, 24)
        Me.MainMenu.TabIndex = 4
        Me.MainMenu.Text = StringDecryptor.DecryptString(-596718549)
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem1, Me.SaveMapMenuItem, Me.GetToolStripSeparator2, Me.GetToolStripMenuItem18, Me.HelpMenuItem, Me.ExportMenuItem, Me.GetToolStripSeparator3, Me.GetToolStripMenuItem19})
        Me.FileMenuItem.Name = StringDecryptor.DecryptString(-596718534)
        Me.FileMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.FileMenuItem.Text = StringDecryptor.DecryptString(-596718378)
        '
        'MenuItem1
        '
        Me.MenuItem1.Name = StringDecryptor.DecryptString(-596718365)
        Me.MenuItem1.Size = New System.Drawing.Size(166, 22)
        Me.MenuItem1.Text = StringDecryptor.DecryptString(-596718464)
        '
        'SaveMapMenuItem
        '
        Me.SaveMapMenuItem.Name = StringDecryptor.DecryptString(-596718431)
        Me.SaveMapMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.SaveMapMenuItem.Text = StringDecryptor.DecryptString(-596718402)
        '
        'GetToolStripSeparator2
        '
        Me.GetToolStripSeparator2.Name = StringDecryptor.DecryptString(-596720803)
        Me.GetToolStripSeparator2.Size = New System.Drawing.Size(163, 6)
        '
        'GetToolStripMenuItem18
        '
        Me.GetToolStripMenuItem18.Name = StringDecryptor.DecryptString(-596720777)
        Me.GetToolStripMenuItem18.Size = New System.Drawing.Size(166, 22)
        Me.GetToolStripMenuItem18.Text = StringDecryptor.DecryptString(-596720866)
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Name = StringDecryptor.DecryptString(-596720845)
        Me.HelpMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.HelpMenuItem.Text = StringDecryptor.DecryptString(-596720686)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Name = StringDecryptor.DecryptString(-596720664)
        Me.ExportMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.ExportMenuItem.Text = StringDecryptor.DecryptString(-596720757)
        '
        'GetToolStripSeparator3
        '
        Me.GetToolStripSeparator3.Name = StringDecryptor.DecryptString(-596720738)
        Me.GetToolStripSeparator3.Size = New System.Drawing.Size(163, 6)
        '
        'GetToolStripMenuItem19
        '
        Me.GetToolStripMenuItem19.Name = StringDecryptor.DecryptString(-596720712)
        Me.GetToolStripMenuItem19.Size = New System.Drawing.Size(166, 22)
        Me.GetToolStripMenuItem19.Text = StringDecryptor.DecryptString(-596721062)
        '
        'ViewMenuItem
        '
        Me.ViewMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsMenuItem, Me.FitMenuItem, Me.ToolStripMenuItem3, Me.MenuItem4, Me.RecentMenuItem, Me.AboutMenuItem, Me.GetMenuItem2, Me.ZoomInMenuItem, Me.ZoomOutMenuItem})
        Me.ViewMenuItem.Name = StringDecryptor.DecryptString(-596721035)
        Me.ViewMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.ViewMenuItem.Text = StringDecryptor.DecryptString(-596721133)
        '
        'SettingsMenuItem
        '
        Me.SettingsMenuItem.Name = StringDecryptor.DecryptString(-596721122)
        Me.SettingsMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.SettingsMenuItem.Text = StringDecryptor.DecryptString(-596721101)
        '
        'FitMenuItem
        '
        Me.FitMenuItem.Name = StringDecryptor.DecryptString(-596720954)
        Me.FitMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.FitMenuItem.Text = StringDecryptor.DecryptString(-596720935)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = StringDecryptor.DecryptString(-596720910)
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(232, 22)
        Me.ToolStripMenuItem3.Text = StringDecryptor.DecryptString(-596721011)
        '
        'MenuItem4
        '
        Me.MenuItem4.Name = StringDecryptor.DecryptString(-596720978)
        Me.MenuItem4.Size = New System.Drawing.Size(232, 22)
        Me.MenuItem4.Text = StringDecryptor.DecryptString(-596721344)
        '
        'RecentMenuItem
        '
        Me.RecentMenuItem.Name = StringDecryptor.DecryptString(-596721316)
        Me.RecentMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.RecentMenuItem.Text = StringDecryptor.DecryptString(-596721296)
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = StringDecryptor.DecryptString(-596721394)
        Me.AboutMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.AboutMenuItem.Text = StringDecryptor.DecryptString(-596721369)
        '
        'GetMenuItem2
        '
        Me.GetMenuItem2.Name = StringDecryptor.DecryptString(-596721209)
        Me.GetMenuItem2.Size = New System.Drawing.Size(232, 22)
        Me.GetMenuItem2.Text = StringDecryptor.DecryptString(-596721186)
        '
        'ZoomInMenuItem
        '
        Me.ZoomInMenuItem.Name = StringDecryptor.DecryptString(-596721274)
        Me.ZoomInMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.ZoomInMenuItem.Text = StringDecryptor.DecryptString(-596721252)
        '
        'ZoomOutMenuItem
        '
        Me.ZoomOutMenuItem.Name = StringDecryptor.DecryptString(-596721219)
        Me.ZoomOutMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.ZoomOutMenuItem.Text = StringDecryptor.DecryptString(-596721580)
        '
        'ToolsMenuItem
        '
        Me.ToolsMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReloadMenuItem, Me.ToolsMenuItem2, Me.TilekolorpngrawToolStripMenuItem, Me.CloseMenuItem, Me.OpenMenuItem, Me.ToolsMenuItem6, Me.ToolsMenuItem7, Me.NewMenuItem, Me.PrintMenuItem})
        Me.ToolsMenuItem.Name = StringDecryptor.DecryptString(-596721553)
        Me.ToolsMenuItem.Size = New System.Drawing.Size(55, 20)
        Me.ToolsMenuItem.Text = StringDecryptor.DecryptString(-596721651)
        '
        'ReloadMenuItem
        '
        Me.ReloadMenuItem.Name = StringDecryptor.DecryptString(-596721640)
        Me.ReloadMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.ReloadMenuItem.Text = StringDecryptor.DecryptString(-596721101)
        '
        'ToolsMenuItem2
        '
        Me.ToolsMenuItem2.Name = StringDecryptor.DecryptString(-596721619)
        Me.ToolsMenuItem2.Size = New System.Drawing.Size(232, 22)
        Me.ToolsMenuItem2.Text = StringDecryptor.DecryptString(-596720935)
        '
        'TilekolorpngrawToolStripMenuItem
        '
        Me.TilekolorpngrawToolStripMenuItem.Name = StringDecryptor.DecryptString(-596721604)
        Me.TilekolorpngrawToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.TilekolorpngrawToolStripMenuItem.Text = StringDecryptor.DecryptString(-596721011)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Name = StringDecryptor.DecryptString(-596721435)
        Me.CloseMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.CloseMenuItem.Text = StringDecryptor.DecryptString(-596721344)
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Name = StringDecryptor.DecryptString(-596721417)
        Me.OpenMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.OpenMenuItem.Text = StringDecryptor.DecryptString(-596721296)
        '
        'ToolsMenuItem6
        '
        Me.ToolsMenuItem6.Name = StringDecryptor.DecryptString(-596721525)
        Me.ToolsMenuItem6.Size = New System.Drawing.Size(232, 22)
        Me.ToolsMenuItem6.Text = StringDecryptor.DecryptString(-596721369)
        '
        'ToolsMenuItem7
        '
        Me.ToolsMenuItem7.Name = StringDecryptor.DecryptString(-596721504)
        Me.ToolsMenuItem7.Size = New System.Drawing.Size(232, 22)
        Me.ToolsMenuItem7.Text = StringDecryptor.DecryptString(-596721186)
        '
        'NewMenuItem
        '
        Me.NewMenuItem.Name = StringDecryptor.DecryptString(-596719793)
        Me.NewMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.NewMenuItem.Text = StringDecryptor.DecryptString(-596719771)
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Name = StringDecryptor.DecryptString(-596719867)
        Me.PrintMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.PrintMenuItem.Text = StringDecryptor.DecryptString(-596721580)
        '
        'GetToolStripMenuItem1
        '
        Me.GetToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetToolStripMenuItem2, Me.GetToolStripMenuItem3, Me.GetToolStripMenuItem4})
        Me.GetToolStripMenuItem1.Name = StringDecryptor.DecryptString(-596719844)
        Me.GetToolStripMenuItem1.Size = New System.Drawing.Size(52, 20)
        Me.GetToolStripMenuItem1.Text = StringDecryptor.DecryptString(-596719813)
        '
        'GetToolStripMenuItem2
        '
        Me.GetToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.GetToolStripMenuItem7, Me.GetToolStripMenuItem8, Me.GetToolStripMenuItem9, Me.GetToolStripMenuItem10, Me.GetToolStripMenuItem11})
        Me.GetToolStripMenuItem2.Name = StringDecryptor.DecryptString(-596719673)
        Me.GetToolStripMenuItem2.Size = New System.Drawing.Size(119, 22)
        Me.GetToolStripMenuItem2.Text = StringDecryptor.DecryptString(-596719656)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = StringDecryptor.DecryptString(-596719642)
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(123, 22)
        Me.ToolStripMenuItem6.Text = StringDecryptor.DecryptString(-596719621)
        '
        'GetToolStripMenuItem7
        '
        Me.GetToolStripMenuItem7.Name = StringDecryptor.DecryptString(-596719736)
        Me.GetToolStripMenuItem7.Size = New System.Drawing.Size(123, 22)
        Me.GetToolStripMenuItem7.Text = StringDecryptor.DecryptString(-596719715)
        '
        'GetToolStripMenuItem8
        '
        Me.GetToolStripMenuItem8.Name = StringDecryptor.DecryptString(-596719699)
        Me.GetToolStripMenuItem8.Size = New System.Drawing.Size(123, 22)
        Me.GetToolStripMenuItem8.Text = StringDecryptor.DecryptString(-596719682)
        '
        'GetToolStripMenuItem9
        '
        Me.GetToolStripMenuItem9.Name = StringDecryptor.DecryptString(-596720052)
        Me.GetToolStripMenuItem9.Size = New System.Drawing.Size(123, 22)
        Me.GetToolStripMenuItem9.Text = StringDecryptor.DecryptString(-596720029)
        '
        'GetToolStripMenuItem10
        '
        Me.GetToolStripMenuItem10.Name = StringDecryptor.DecryptString(-596720013)
        Me.GetToolStripMenuItem10.Size = New System.Drawing.Size(123, 22)
        Me.GetToolStripMenuItem10.Text = StringDecryptor.DecryptString(-596720121)
        '
        'GetToolStripMenuItem11
        '
        Me.GetToolStripMenuItem11.Name = StringDecryptor.DecryptString(-596720108)
        Me.GetToolStripMenuItem11.Size = New System.Drawing.Size(123, 22)
        Me.GetToolStripMenuItem11.Text = StringDecryptor.DecryptString(-596720088)
        '
        'GetToolStripMenuItem3
        '
        Me.GetToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetToolStripMenuItem12, Me.GetToolStripMenuItem13, Me.GetToolStripMenuItem14, Me.GetToolStripMenuItem15, Me.ToolStripMenuItem16, Me.GetToolStripMenuItem17})
        Me.GetToolStripMenuItem3.Name = StringDecryptor.DecryptString(-596720071)
        Me.GetToolStripMenuItem3.Size = New System.Drawing.Size(119, 22)
        Me.GetToolStripMenuItem3.Text = StringDecryptor.DecryptString(-596719926)
        '
        'GetToolStripMenuItem12
        '
        Me.GetToolStripMenuItem12.Name = StringDecryptor.DecryptString(-596719911)
        Me.GetToolStripMenuItem12.Size = New System.Drawing.Size(123, 22)
        Me.GetToolStripMenuItem12.Text = StringDecryptor.DecryptString(-596719621)
        '
        'GetToolStripMenuItem13
        '
        Me.GetToolStripMenuItem13.Name = StringDecryptor.DecryptString(-596719894)
        Me.GetToolStripMenuItem13.Size = New System.Drawing.Size(123, 22)
        Me.GetToolStripMenuItem13.Text = StringDecryptor.DecryptString(-596719715)
        '
        'GetToolStripMenuItem14
        '
        Me.GetToolStripMenuItem14.Name = StringDecryptor.DecryptString(-596719873)
        Me.GetToolStripMenuItem14.Size = New System.Drawing.Size(123, 22)
        Me.GetToolStripMenuItem14.Text = StringDecryptor.DecryptString(-596719682)
        '
        'GetToolStripMenuItem15
        '
        Me.GetToolStripMenuItem15.Name = StringDecryptor.DecryptString(-596719984)
        Me.GetToolStripMenuItem15.Size = New System.Drawing.Size(123, 22)
        Me.GetToolStripMenuItem15.Text = StringDecryptor.DecryptString(-596720029)
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = StringDecryptor.DecryptString(-596719961)
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(123, 22)
        Me.ToolStripMenuItem16.Text = StringDecryptor.DecryptString(-596720121)
        '
        'GetToolStripMenuItem17
        '
        Me.GetToolStripMenuItem17.Name = StringDecryptor.DecryptString(-596719941)
        Me.GetToolStripMenuItem17.Size = New System.Drawing.Size(123, 22)
        Me.GetToolStripMenuItem17.Text = StringDecryptor.DecryptString(-596720088)
        '
        'GetToolStripMenuItem4
        '
        Me.GetToolStripMenuItem4.Name = StringDecryptor.DecryptString(-596720305)
        Me.GetToolStripMenuItem4.Size = New System.Drawing.Size(119, 22)
        Me.GetToolStripMenuItem4.Text = StringDecryptor.DecryptString(-596720285)
        '
        'MainMenuItem5
        '
        Me.MainMenuItem5.Name = StringDecryptor.DecryptString(-596720266)
        Me.MainMenuItem5.Size = New System.Drawing.Size(33, 20)
        Me.MainMenuItem5.Text = StringDecryptor.DecryptString(-596720367)
        '
        'GetToolStripMenuItem5
        '
        Me.GetToolStripMenuItem5.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.GetToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetMenuItem18, Me.GetMenuItem19})
        Me.GetToolStripMenuItem5.Name = StringDecryptor.DecryptString(-596720360)
        Me.GetToolStripMenuItem5.Size = New System.Drawing.Size(52, 20)
        Me.GetToolStripMenuItem5.Text = StringDecryptor.DecryptString(-596720333)
        '
        'GetMenuItem18
        '
        Me.GetMenuItem18.Name = StringDecryptor.DecryptString(-596720321)
        Me.GetMenuItem18.Size = New System.Drawing.Size(182, 22)
        Me.GetMenuItem18.Text = StringDecryptor.DecryptString(-596720164)
        '
        'GetMenuItem19
        '
        Me.GetMenuItem19.Name = StringDecryptor.DecryptString(-596720144)
        Me.GetMenuItem19.Size = New System.Drawing.Size(182, 22)
        Me.GetMenuItem19.Text = StringDecryptor.DecryptString(-596720575)
        '
        'StatusLabel
        '
        Me.StatusLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(31, 28)
        Me.StatusLabel.Name = StringDecryptor.DecryptString(-596720530)
        Me.StatusLabel.Size = New System.Drawing.Size(51, 13)
        Me.StatusLabel.TabIndex = 5
        Me.StatusLabel.Text = StringDecryptor.DecryptString(-596720515)
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.OptionsGroup.Controls.Add(Me.SourceLabel)
        Me.OptionsGroup.Controls.Add(Me.TargetLabel)
        Me.OptionsGroup.Controls.Add(Me.MapSizeY)
        Me.OptionsGroup.Controls.Add(Me.MapSizeX)
        Me.OptionsGroup.Controls.Add(Me.SourceTextBox)
        Me.OptionsGroup.Controls.Add(Me.TargetUnitLabel)
        Me.OptionsGroup.Controls.Add(Me.ScaleLabel)
        Me.OptionsGroup.Controls.Add(Me.OffsetLabel)
        Me.OptionsGroup.Controls.Add(Me.WidthLabel)
        Me.OptionsGroup.Controls.Add(Me.HeightLabel)
        Me.OptionsGroup.Controls.Add(Me.DepthLabel)
        Me.OptionsGroup.Controls.Add(Me.XTextBox)
        Me.OptionsGroup.Controls.Add(Me.YTextBox)
        Me.OptionsGroup.Controls.Add(Me.ZTextBox)
        Me.OptionsGroup.Controls.Add(Me.ScaleTextBox)
        Me.OptionsGroup.Controls.Add(Me.OffsetTextBox)
        Me.OptionsGroup.Controls.Add(Me.NameTextBox)
        Me.OptionsGroup.Controls.Add(Me.StatusLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(6, 77)
        Me.OptionsGroup.Name = StringDecryptor.DecryptString(-596720630)
        Me.OptionsGroup.Size = New System.Drawing.Size(253, 203)
        Me.OptionsGroup.TabIndex = 7
        Me.OptionsGroup.TabStop = False
        Me.OptionsGroup.Text = StringDecryptor.DecryptString(-596720614)
        '
        'SourceLabel
        '
        Me.SourceLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SourceLabel.AutoSize = True
        Me.SourceLabel.Location = New System.Drawing.Point(163, 24)
        Me.SourceLabel.Name = StringDecryptor.DecryptString(-596720595)
        Me.SourceLabel.Size = New System.Drawing.Size(12, 13)
        Me.SourceLabel.TabIndex = 26
        Me.SourceLabel.Text = StringDecryptor.DecryptString(-596720581)
        '
        'TargetLabel
        '
        Me.TargetLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TargetLabel.AutoSize = True
        Me.TargetLabel.Location = New System.Drawing.Point(163, 128)
        Me.TargetLabel.Name = StringDecryptor.DecryptString(-596720445)
        Me.TargetLabel.Size = New System.Drawing.Size(12, 13)
        Me.TargetLabel.TabIndex = 23
        Me.TargetLabel.Text = StringDecryptor.DecryptString(-596720581)
        '
        'MapSizeY
        '
        Me.MapSizeY.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MapSizeY.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.MapSizeY.Location = New System.Drawing.Point(177, 21)
        Me.MapSizeY.Name = StringDecryptor.DecryptString(-596720434)
        Me.MapSizeY.ReadOnly = True
        Me.MapSizeY.Size = New System.Drawing.Size(70, 20)
        Me.MapSizeY.TabIndex = 25
        '
        'MapSizeX
        '
        Me.MapSizeX.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MapSizeX.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.MapSizeX.Location = New System.Drawing.Point(88, 21)
        Me.MapSizeX.Name = StringDecryptor.DecryptString(-596720417)
        Me.MapSizeX.ReadOnly = True
        Me.MapSizeX.Size = New System.Drawing.Size(70, 20)
        Me.MapSizeX.TabIndex = 24
        Me.MapSizeX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'SourceTextBox
        '
        Me.SourceTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SourceTextBox.Location = New System.Drawing.Point(177, 125)
        Me.SourceTextBox.Name = StringDecryptor.DecryptString(-596720404)
        Me.SourceTextBox.Size = New System.Drawing.Size(70, 20)
        Me.SourceTextBox.TabIndex = 22
        '
        'TargetUnitLabel
        '
        Me.TargetUnitLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TargetUnitLabel.AutoSize = True
        Me.TargetUnitLabel.Location = New System.Drawing.Point(13, 180)
        Me.TargetUnitLabel.Name = StringDecryptor.DecryptString(-596720512)
        Me.TargetUnitLabel.Size = New System.Drawing.Size(69, 13)
        Me.TargetUnitLabel.TabIndex = 20
        Me.TargetUnitLabel.Text = StringDecryptor.DecryptString(-596720497)
        '
        'ScaleLabel
        '
        Me.ScaleLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ScaleLabel.AutoSize = True
        Me.ScaleLabel.Location = New System.Drawing.Point(20, 154)
        Me.ScaleLabel.Name = StringDecryptor.DecryptString(-596720480)
        Me.ScaleLabel.Size = New System.Drawing.Size(62, 13)
        Me.ScaleLabel.TabIndex = 19
        Me.ScaleLabel.Text = StringDecryptor.DecryptString(-596720465)
        '
        'OffsetLabel
        '
        Me.OffsetLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OffsetLabel.AutoSize = True
        Me.OffsetLabel.Location = New System.Drawing.Point(11, 128)
        Me.OffsetLabel.Name = StringDecryptor.DecryptString(-596714687)
        Me.OffsetLabel.Size = New System.Drawing.Size(71, 13)
        Me.OffsetLabel.TabIndex = 18
        Me.OffsetLabel.Text = StringDecryptor.DecryptString(-596714676)
        '
        'WidthLabel
        '
        Me.WidthLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WidthLabel.AutoSize = True
        Me.WidthLabel.Location = New System.Drawing.Point(16, 102)
        Me.WidthLabel.Name = StringDecryptor.DecryptString(-596714656)
        Me.WidthLabel.Size = New System.Drawing.Size(66, 13)
        Me.WidthLabel.TabIndex = 17
        Me.WidthLabel.Text = StringDecryptor.DecryptString(-596714641)
        '
        'HeightLabel
        '
        Me.HeightLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeightLabel.AutoSize = True
        Me.HeightLabel.Location = New System.Drawing.Point(14, 76)
        Me.HeightLabel.Name = StringDecryptor.DecryptString(-596714751)
        Me.HeightLabel.Size = New System.Drawing.Size(68, 13)
        Me.HeightLabel.TabIndex = 16
        Me.HeightLabel.Text = StringDecryptor.DecryptString(-596714740)
        '
        'DepthLabel
        '
        Me.DepthLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DepthLabel.AutoSize = True
        Me.DepthLabel.Location = New System.Drawing.Point(28, 50)
        Me.DepthLabel.Name = StringDecryptor.DecryptString(-596714719)
        Me.DepthLabel.Size = New System.Drawing.Size(54, 13)
        Me.DepthLabel.TabIndex = 15
        Me.DepthLabel.Text = StringDecryptor.DecryptString(-596714708)
        '
        'XTextBox
        '
        Me.XTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XTextBox.Location = New System.Drawing.Point(88, 177)
        Me.XTextBox.Name = StringDecryptor.DecryptString(-596714689)
        Me.XTextBox.Size = New System.Drawing.Size(159, 20)
        Me.XTextBox.TabIndex = 12
        Me.XTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'YTextBox
        '
        Me.YTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.YTextBox.Location = New System.Drawing.Point(88, 151)
        Me.YTextBox.Name = StringDecryptor.DecryptString(-596714543)
        Me.YTextBox.Size = New System.Drawing.Size(159, 20)
        Me.YTextBox.TabIndex = 11
        Me.YTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ZTextBox
        '
        Me.ZTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ZTextBox.Location = New System.Drawing.Point(88, 125)
        Me.ZTextBox.Name = StringDecryptor.DecryptString(-596714528)
        Me.ZTextBox.Size = New System.Drawing.Size(70, 20)
        Me.ZTextBox.TabIndex = 10
        Me.ZTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ScaleTextBox
        '
        Me.ScaleTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ScaleTextBox.Location = New System.Drawing.Point(88, 99)
        Me.ScaleTextBox.Name = StringDecryptor.DecryptString(-596714508)
        Me.ScaleTextBox.Size = New System.Drawing.Size(159, 20)
        Me.ScaleTextBox.TabIndex = 9
        Me.ScaleTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OffsetTextBox
        '
        Me.OffsetTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OffsetTextBox.Location = New System.Drawing.Point(88, 73)
        Me.OffsetTextBox.Name = StringDecryptor.DecryptString(-596714617)
        Me.OffsetTextBox.Size = New System.Drawing.Size(159, 20)
        Me.OffsetTextBox.TabIndex = 8
        Me.OffsetTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NameTextBox
        '
        Me.NameTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NameTextBox.Location = New System.Drawing.Point(88, 47)
        Me.NameTextBox.Name = StringDecryptor.DecryptString(-596714599)
        Me.NameTextBox.Size = New System.Drawing.Size(159, 20)
        Me.NameTextBox.TabIndex = 7
        Me.NameTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SourceUnitLabel
        '
        Me.SourceUnitLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SourceUnitLabel.AutoSize = True
        Me.SourceUnitLabel.Location = New System.Drawing.Point(12, 15)
        Me.SourceUnitLabel.Name = StringDecryptor.DecryptString(-596714583)
        Me.SourceUnitLabel.Size = New System.Drawing.Size(71, 13)
        Me.SourceUnitLabel.TabIndex = 21
        Me.SourceUnitLabel.Text = StringDecryptor.DecryptString(-596714572)
        '
        'TargetTextBox
        '
        Me.TargetTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TargetTextBox.Location = New System.Drawing.Point(88, 12)
        Me.TargetTextBox.Name = StringDecryptor.DecryptString(-596714938)
        Me.TargetTextBox.Size = New System.Drawing.Size(159, 20)
        Me.TargetTextBox.TabIndex = 13
        Me.TargetTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FormatComboBox
        '
        Me.FormatComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormatComboBox.FormattingEnabled = True
        Me.FormatComboBox.Items.AddRange(New Object() {StringDecryptor.DecryptString(-596714924), StringDecryptor.DecryptString(-596714905), StringDecryptor.DecryptString(-596714890), StringDecryptor.DecryptString(-596715002), StringDecryptor.DecryptString(-596714989), StringDecryptor.DecryptString(-596714975), StringDecryptor.DecryptString(-596714963), StringDecryptor.DecryptString(-596714815), StringDecryptor.DecryptString(-596714795)})
        Me.FormatComboBox.Location = New System.Drawing.Point(89, 38)
        Me.FormatComboBox.Name = StringDecryptor.DecryptString(-596714775)
        Me.FormatComboBox.Size = New System.Drawing.Size(159, 21)
        Me.FormatComboBox.TabIndex = 15
        Me.FormatComboBox.Text = StringDecryptor.DecryptString(-596714989)
        '
        'FormatLabel
        '
        Me.FormatLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormatLabel.AutoSize = True
        Me.FormatLabel.Location = New System.Drawing.Point(34, 41)
        Me.FormatLabel.Name = StringDecryptor.DecryptString(-596714759)
        Me.FormatLabel.Size = New System.Drawing.Size(49, 13)
        Me.FormatLabel.TabIndex = 27
        Me.FormatLabel.Text = StringDecryptor.DecryptString(-596714873)
        '
        'ProjectionGroup
        '
        Me.ProjectionGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProjectionGroup.Controls.Add(Me.FormatComboBox)
        Me.ProjectionGroup.Controls.Add(Me.FormatLabel)
        Me.ProjectionGroup.Controls.Add(Me.TargetTextBox)
        Me.ProjectionGroup.Controls.Add(Me.SourceUnitLabel)
        Me.ProjectionGroup.Location = New System.Drawing.Point(6, 6)
        Me.ProjectionGroup.Name = StringDecryptor.DecryptString(-596714852)
        Me.ProjectionGroup.Size = New System.Drawing.Size(253, 65)
        Me.ProjectionGroup.TabIndex = 28
        Me.ProjectionGroup.TabStop = False
        '
        'MainToolStrip
        '
        Me.MainToolStrip.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.MainToolStrip.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MainToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.MainToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProgressBar, Me.GetToolStripLabel2, Me.MenuSeparator, Me.StatusToolLabel, Me.InfoToolLabel, Me.GetToolStripSeparator1, Me.GetToolStripLabel1})
        Me.MainToolStrip.Location = New System.Drawing.Point(0, 535)
        Me.MainToolStrip.Name = StringDecryptor.DecryptString(-596714836)
        Me.MainToolStrip.Padding = New System.Windows.Forms.Padding(200, 0, 2, 2)
        Me.MainToolStrip.Size = New System.Drawing.Size(784, 27)
        Me.MainToolStrip.TabIndex = 29
        Me.MainToolStrip.Text = StringDecryptor.DecryptString(-596714836)
        '
        'ProgressBar
        '
        Me.ProgressBar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ProgressBar.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressBar.Maximum = 1000
        Me.ProgressBar.Name = StringDecryptor.DecryptString(-596714817)
        Me.ProgressBar.Size = New System.Drawing.Size(220, 22)
        '
        'GetToolStripLabel2
        '
        Me.GetToolStripLabel2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.GetToolStripLabel2.Name = StringDecryptor.DecryptString(-596715184)
        Me.GetToolStripLabel2.Size = New System.Drawing.Size(23, 22)
        Me.GetToolStripLabel2.Text = StringDecryptor.DecryptString(-596715161)
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = StringDecryptor.DecryptString(-596715154)
        Me.MenuSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'StatusToolLabel
        '
        Me.StatusToolLabel.Name = StringDecryptor.DecryptString(-596715256)
        Me.StatusToolLabel.Size = New System.Drawing.Size(92, 22)
        Me.StatusToolLabel.Text = StringDecryptor.DecryptString(-596715234)
        '
        'InfoToolLabel
        '
        Me.InfoToolLabel.Name = StringDecryptor.DecryptString(-596715209)
        Me.InfoToolLabel.Size = New System.Drawing.Size(30, 22)
        Me.InfoToolLabel.Text = StringDecryptor.DecryptString(-596715069)
        '
        'GetToolStripSeparator1
        '
        Me.GetToolStripSeparator1.Name = StringDecryptor.DecryptString(-596715057)
        Me.GetToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'GetToolStripLabel1
        '
        Me.GetToolStripLabel1.Name = StringDecryptor.DecryptString(-596715031)
        Me.GetToolStripLabel1.Size = New System.Drawing.Size(82, 22)
        Me.GetToolStripLabel1.Text = StringDecryptor.DecryptString(-596715013)
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Controls.Add(Me.MapTab)
        Me.MainTabs.Controls.Add(Me.SettingsTab)
        Me.MainTabs.Controls.Add(Me.GetTabPage6)
        Me.MainTabs.Controls.Add(Me.GetTabPage5)
        Me.MainTabs.Controls.Add(Me.TabPage11)
        Me.MainTabs.Controls.Add(Me.TabPage12)
        Me.MainTabs.Location = New System.Drawing.Point(511, 26)
        Me.MainTabs.Multiline = True
        Me.MainTabs.Name = StringDecryptor.DecryptString(-596715122)
        Me.MainTabs.SelectedIndex = 0
        Me.MainTabs.Size = New System.Drawing.Size(273, 500)
        Me.MainTabs.TabIndex = 30
        '
        'MapTab
        '
        Me.MapTab.Controls.Add(Me.GetPicture3)
        Me.MapTab.Controls.Add(Me.OptionsGroup)
        Me.MapTab.Controls.Add(Me.ProjectionGroup)
        Me.MapTab.Location = New System.Drawing.Point(4, 40)
        Me.MapTab.Name = StringDecryptor.DecryptString(-596715104)
        Me.MapTab.Padding = New System.Windows.Forms.Padding(3)
        Me.MapTab.Size = New System.Drawing.Size(265, 456)
        Me.MapTab.TabIndex = 0
        Me.MapTab.Text = StringDecryptor.DecryptString(-596715087)
        Me.MapTab.UseVisualStyleBackColor = True
        '
        'GetPicture3
        '
        Me.GetPicture3.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GetPicture3.Image = CType(resources.GetObject(StringDecryptor.DecryptString(-596715076)), System.Drawing.Image)
        Me.GetPicture3.Location = New System.Drawing.Point(5, 286)
        Me.GetPicture3.Name = StringDecryptor.DecryptString(-596715436)
        Me.GetPicture3.Size = New System.Drawing.Size(254, 170)
        Me.GetPicture3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.GetPicture3.TabIndex = 29
        Me.GetPicture3.TabStop = False
        '
        'SettingsTab
        '
        Me.SettingsTab.Controls.Add(Me.GetButton7)
        Me.SettingsTab.Controls.Add(Me.GetButton8)
        Me.SettingsTab.Controls.Add(Me.GetTabControl1)
        Me.SettingsTab.Controls.Add(Me.GetGroupBox1)
        Me.SettingsTab.Controls.Add(Me.GetCheckBox1)
        Me.SettingsTab.Location = New System.Drawing.Point(4, 40)
        Me.SettingsTab.Name = StringDecryptor.DecryptString(-596715418)
        Me.SettingsTab.Padding = New System.Windows.Forms.Padding(3)
        Me.SettingsTab.Size = New System.Drawing.Size(265, 456)
        Me.SettingsTab.TabIndex = 1
        Me.SettingsTab.Text = StringDecryptor.DecryptString(-596715401)
        Me.SettingsTab.UseVisualStyleBackColor = True
        '
        'GetButton7
        '
        Me.GetButton7.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GetButton7.Location = New System.Drawing.Point(6, 426)
        Me.GetButton7.Name = StringDecryptor.DecryptString(-596715512)
        Me.GetButton7.Size = New System.Drawing.Size(125, 23)
        Me.GetButton7.TabIndex = 51
        Me.GetButton7.Text = StringDecryptor.DecryptString(-596715498)
        Me.GetButton7.UseVisualStyleBackColor = True
        '
        'GetButton8
        '
        Me.GetButton8.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.GetButton8.Location = New System.Drawing.Point(137, 426)
        Me.GetButton8.Name = StringDecryptor.DecryptString(-596715459)
        Me.GetButton8.Size = New System.Drawing.Size(122, 23)
        Me.GetButton8.TabIndex = 50
        Me.GetButton8.Text = StringDecryptor.DecryptString(-596715317)
        Me.GetButton8.UseVisualStyleBackColor = True
        '
        'GetTabControl1
        '
        Me.GetTabControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GetTabControl1.Controls.Add(Me.TabPage3)
        Me.GetTabControl1.Controls.Add(Me.GetTabPage1)
        Me.GetTabControl1.Controls.Add(Me.GetTabPage2)
        Me.GetTabControl1.Controls.Add(Me.GetTabPage3)
        Me.GetTabControl1.Controls.Add(Me.GetTabPage4)
        Me.GetTabControl1.Controls.Add(Me.GetTabPage52)
        Me.GetTabControl1.Location = New System.Drawing.Point(6, 171)
        Me.GetTabControl1.Name = StringDecryptor.DecryptString(-596715286)
        Me.GetTabControl1.SelectedIndex = 0
        Me.GetTabControl1.Size = New System.Drawing.Size(256, 249)
        Me.GetTabControl1.TabIndex = 49
        '
        'TabPage3
        '
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Controls.Add(Me.MapGrid)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage3.Name = StringDecryptor.DecryptString(-596715269)
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(248, 223)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = StringDecryptor.DecryptString(-596715384)
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'MapGrid
        '
        Me.MapGrid.AllowUserToAddRows = False
        Me.MapGrid.AllowUserToOrderColumns = True
        Me.MapGrid.AllowUserToResizeColumns = False
        Me.MapGrid.AllowUserToResizeRows = False
        Me.MapGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.MapGrid.BackgroundColor = System.Drawing.Color.White
        Me.MapGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MapGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetColumn7, Me.GridColumn8, Me.GetColumn9, Me.SetColumn10, Me.SetColumn11, Me.GetColumn12, Me.GetColumn13, Me.SetColumn14, Me.GridColumn15, Me.GetColumn16, Me.GetColumn17})
        Me.MapGrid.Location = New System.Drawing.Point(0, 0)
        Me.MapGrid.Margin = New System.Windows.Forms.Padding(0)
        Me.MapGrid.Name = StringDecryptor.DecryptString(-596715372)
        Me.MapGrid.RowHeadersWidth = 20
        Me.MapGrid.Size = New System.Drawing.Size(248, 223)
        Me.MapGrid.TabIndex = 0
        '
        'GetColumn7
        '
        Me.GetColumn7.HeaderText = StringDecryptor.DecryptString(-596715355)
        Me.GetColumn7.Name = StringDecryptor.DecryptString(-596715345)
        Me.GetColumn7.Width = 35
        '
        'GridColumn8
        '
        Me.GridColumn8.HeaderText = StringDecryptor.DecryptString(-596715331)
        Me.GridColumn8.Name = StringDecryptor.DecryptString(-596713655)
        Me.GridColumn8.Width = 45
        '
        'GetColumn9
        '
        Me.GetColumn9.HeaderText = StringDecryptor.DecryptString(-596713641)
        Me.GetColumn9.Name = StringDecryptor.DecryptString(-596713629)
        Me.GetColumn9.Width = 45
        '
        'SetColumn10
        '
        Me.SetColumn10.HeaderText = StringDecryptor.DecryptString(-596713615)
        Me.SetColumn10.Name = StringDecryptor.DecryptString(-596713603)
        Me.SetColumn10.Width = 40
        '
        'SetColumn11
        '
        Me.SetColumn11.HeaderText = StringDecryptor.DecryptString(-596713717)
        Me.SetColumn11.Name = StringDecryptor.DecryptString(-596713705)
        Me.SetColumn11.Width = 40
        '
        'GetColumn12
        '
        Me.GetColumn12.HeaderText = StringDecryptor.DecryptString(-596713691)
        Me.GetColumn12.Name = StringDecryptor.DecryptString(-596713679)
        Me.GetColumn12.Width = 40
        '
        'GetColumn13
        '
        Me.GetColumn13.HeaderText = StringDecryptor.DecryptString(-596713666)
        Me.GetColumn13.Name = StringDecryptor.DecryptString(-596713528)
        Me.GetColumn13.Width = 40
        '
        'SetColumn14
        '
        Me.SetColumn14.HeaderText = StringDecryptor.DecryptString(-596713511)
        Me.SetColumn14.Name = StringDecryptor.DecryptString(-596713502)
        Me.SetColumn14.Width = 40
        '
        'GridColumn15
        '
        Me.GridColumn15.HeaderText = StringDecryptor.DecryptString(-596713488)
        Me.GridColumn15.Name = StringDecryptor.DecryptString(-596713478)
        Me.GridColumn15.Width = 35
        '
        'GetColumn16
        '
        Me.GetColumn16.HeaderText = StringDecryptor.DecryptString(-596713589)
        Me.GetColumn16.Name = StringDecryptor.DecryptString(-596713574)
        Me.GetColumn16.Width = 35
        '
        'GetColumn17
        '
        Me.GetColumn17.HeaderText = StringDecryptor.DecryptString(-596713560)
        Me.GetColumn17.Name = StringDecryptor.DecryptString(-596713549)
        Me.GetColumn17.Width = 35
        '
        'GetTabPage1
        '
        Me.GetTabPage1.Controls.Add(Me.GetDataGridView1)
        Me.GetTabPage1.Location = New System.Drawing.Point(4, 22)
        Me.GetTabPage1.Name = StringDecryptor.DecryptString(-596713919)
        Me.GetTabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.GetTabPage1.Size = New System.Drawing.Size(248, 223)
        Me.GetTabPage1.TabIndex = 1
        Me.GetTabPage1.Text = StringDecryptor.DecryptString(-596713906)
        Me.GetTabPage1.UseVisualStyleBackColor = True
        '
        'GetDataGridView1
        '
        Me.GetDataGridView1.AllowUserToAddRows = False
        Me.GetDataGridView1.AllowUserToOrderColumns = True
        Me.GetDataGridView1.AllowUserToResizeColumns = False
        Me.GetDataGridView1.AllowUserToResizeRows = False
        Me.GetDataGridView1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GetDataGridView1.BackgroundColor = System.Drawing.Color.White
        Me.GetDataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetDataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetColumn21, Me.GetColumn22, Me.GetColumn23, Me.GetColumn24, Me.GetColumn25, Me.GetColumn26, Me.GetColumn27, Me.SetColumn28, Me.GetColumn29, Me.GetColumn30, Me.GetColumn31})
        Me.GetDataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.GetDataGridView1.Margin = New System.Windows.Forms.Padding(0)
        Me.GetDataGridView1.Name = StringDecryptor.DecryptString(-596713896)
        Me.GetDataGridView1.RowHeadersWidth = 20
        Me.GetDataGridView1.Size = New System.Drawing.Size(248, 223)
        Me.GetDataGridView1.TabIndex = 1
        '
        'GetColumn21
        '
        DataGridViewCellStyle1.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle1.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn21.DefaultCellStyle = DataGridViewCellStyle1
        Me.GetColumn21.HeaderText = StringDecryptor.DecryptString(-596715355)
        Me.GetColumn21.Name = StringDecryptor.DecryptString(-596713864)
        Me.GetColumn21.Width = 35
        '
        'GetColumn22
        '
        DataGridViewCellStyle2.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle2.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn22.DefaultCellStyle = DataGridViewCellStyle2
        Me.GetColumn22.HeaderText = StringDecryptor.DecryptString(-596715331)
        Me.GetColumn22.Name = StringDecryptor.DecryptString(-596713957)
        Me.GetColumn22.Width = 45
        '
        'GetColumn23
        '
        DataGridViewCellStyle3.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle3.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn23.DefaultCellStyle = DataGridViewCellStyle3
        Me.GetColumn23.HeaderText = StringDecryptor.DecryptString(-596713641)
        Me.GetColumn23.Name = StringDecryptor.DecryptString(-596713926)
        Me.GetColumn23.Width = 45
        '
        'GetColumn24
        '
        DataGridViewCellStyle4.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle4.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn24.DefaultCellStyle = DataGridViewCellStyle4
        Me.GetColumn24.HeaderText = StringDecryptor.DecryptString(-596713615)
        Me.GetColumn24.Name = StringDecryptor.DecryptString(-596713763)
        Me.GetColumn24.Width = 40
        '
        'GetColumn25
        '
        DataGridViewCellStyle5.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle5.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn25.DefaultCellStyle = DataGridViewCellStyle5
        Me.GetColumn25.HeaderText = StringDecryptor.DecryptString(-596713717)
        Me.GetColumn25.Name = StringDecryptor.DecryptString(-596713732)
        Me.GetColumn25.Width = 40
        '
        'GetColumn26
        '
        DataGridViewCellStyle6.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle6.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn26.DefaultCellStyle = DataGridViewCellStyle6
        Me.GetColumn26.HeaderText = StringDecryptor.DecryptString(-596713691)
        Me.GetColumn26.Name = StringDecryptor.DecryptString(-596713825)
        Me.GetColumn26.Width = 40
        '
        'GetColumn27
        '
        DataGridViewCellStyle7.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle7.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn27.DefaultCellStyle = DataGridViewCellStyle7
        Me.GetColumn27.HeaderText = StringDecryptor.DecryptString(-596713811)
        Me.GetColumn27.Name = StringDecryptor.DecryptString(-596713799)
        Me.GetColumn27.Width = 40
        '
        'SetColumn28
        '
        DataGridViewCellStyle8.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle8.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.SetColumn28.DefaultCellStyle = DataGridViewCellStyle8
        Me.SetColumn28.HeaderText = StringDecryptor.DecryptString(-596713511)
        Me.SetColumn28.Name = StringDecryptor.DecryptString(-596714152)
        Me.SetColumn28.Width = 40
        '
        'GetColumn29
        '
        DataGridViewCellStyle9.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle9.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn29.DefaultCellStyle = DataGridViewCellStyle9
        Me.GetColumn29.HeaderText = StringDecryptor.DecryptString(-596713488)
        Me.GetColumn29.Name = StringDecryptor.DecryptString(-596714117)
        Me.GetColumn29.Width = 35
        '
        'GetColumn30
        '
        DataGridViewCellStyle10.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle10.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn30.DefaultCellStyle = DataGridViewCellStyle10
        Me.GetColumn30.HeaderText = StringDecryptor.DecryptString(-596713589)
        Me.GetColumn30.Name = StringDecryptor.DecryptString(-596714232)
        Me.GetColumn30.Width = 35
        '
        'GetColumn31
        '
        DataGridViewCellStyle11.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle11.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn31.DefaultCellStyle = DataGridViewCellStyle11
        Me.GetColumn31.HeaderText = StringDecryptor.DecryptString(-596713560)
        Me.GetColumn31.Name = StringDecryptor.DecryptString(-596714197)
        Me.GetColumn31.Width = 35
        '
        'GetTabPage2
        '
        Me.GetTabPage2.Controls.Add(Me.GetDataGridView2)
        Me.GetTabPage2.Location = New System.Drawing.Point(4, 22)
        Me.GetTabPage2.Name = StringDecryptor.DecryptString(-596714038)
        Me.GetTabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.GetTabPage2.Size = New System.Drawing.Size(248, 223)
        Me.GetTabPage2.TabIndex = 2
        Me.GetTabPage2.Text = StringDecryptor.DecryptString(-596714021)
        Me.GetTabPage2.UseVisualStyleBackColor = True
        '
        'GetDataGridView2
        '
        Me.GetDataGridView2.AllowUserToAddRows = False
        Me.GetDataGridView2.AllowUserToOrderColumns = True
        Me.GetDataGridView2.AllowUserToResizeColumns = False
        Me.GetDataGridView2.AllowUserToResizeRows = False
        Me.GetDataGridView2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GetDataGridView2.BackgroundColor = System.Drawing.Color.White
        Me.GetDataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetDataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetColumn32, Me.GetColumn33, Me.GetColumn34, Me.GetColumn35, Me.GetColumn36, Me.GetColumn37, Me.SetColumn38, Me.GetColumn39, Me.GetColumn40, Me.GetColumn41, Me.GetColumn42})
        Me.GetDataGridView2.Location = New System.Drawing.Point(0, 0)
        Me.GetDataGridView2.Margin = New System.Windows.Forms.Padding(0)
        Me.GetDataGridView2.Name = StringDecryptor.DecryptString(-596714009)
        Me.GetDataGridView2.RowHeadersWidth = 20
        Me.GetDataGridView2.Size = New System.Drawing.Size(248, 223)
        Me.GetDataGridView2.TabIndex = 2
        '
        'GetColumn32
        '
        DataGridViewCellStyle12.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle12.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn32.DefaultCellStyle = DataGridViewCellStyle12
        Me.GetColumn32.HeaderText = StringDecryptor.DecryptString(-596715355)
        Me.GetColumn32.Name = StringDecryptor.DecryptString(-596713994)
        Me.GetColumn32.Width = 35
        '
        'GetColumn33
        '
        DataGridViewCellStyle13.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle13.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn33.DefaultCellStyle = DataGridViewCellStyle13
        Me.GetColumn33.HeaderText = StringDecryptor.DecryptString(-596715331)
        Me.GetColumn33.Name = StringDecryptor.DecryptString(-596714088)
        Me.GetColumn33.Width = 45
        '
        'GetColumn34
        '
        DataGridViewCellStyle14.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle14.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn34.DefaultCellStyle = DataGridViewCellStyle14
        Me.GetColumn34.HeaderText = StringDecryptor.DecryptString(-596713641)
        Me.GetColumn34.Name = StringDecryptor.DecryptString(-596714054)
        Me.GetColumn34.Width = 45
        '
        'GetColumn35
        '
        DataGridViewCellStyle15.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle15.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn35.DefaultCellStyle = DataGridViewCellStyle15
        Me.GetColumn35.HeaderText = StringDecryptor.DecryptString(-596713615)
        Me.GetColumn35.Name = StringDecryptor.DecryptString(-596714404)
        Me.GetColumn35.Width = 40
        '
        'GetColumn36
        '
        DataGridViewCellStyle16.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle16.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn36.DefaultCellStyle = DataGridViewCellStyle16
        Me.GetColumn36.HeaderText = StringDecryptor.DecryptString(-596713717)
        Me.GetColumn36.Name = StringDecryptor.DecryptString(-596714370)
        Me.GetColumn36.Width = 40
        '
        'GetColumn37
        '
        DataGridViewCellStyle17.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle17.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn37.DefaultCellStyle = DataGridViewCellStyle17
        Me.GetColumn37.HeaderText = StringDecryptor.DecryptString(-596713691)
        Me.GetColumn37.Name = StringDecryptor.DecryptString(-596714464)
        Me.GetColumn37.Width = 40
        '
        'SetColumn38
        '
        DataGridViewCellStyle18.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle18.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.SetColumn38.DefaultCellStyle = DataGridViewCellStyle18
        Me.SetColumn38.HeaderText = StringDecryptor.DecryptString(-596713666)
        Me.SetColumn38.Name = StringDecryptor.DecryptString(-596714447)
        Me.SetColumn38.Width = 40
        '
        'GetColumn39
        '
        DataGridViewCellStyle19.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle19.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn39.DefaultCellStyle = DataGridViewCellStyle19
        Me.GetColumn39.HeaderText = StringDecryptor.DecryptString(-596713511)
        Me.GetColumn39.Name = StringDecryptor.DecryptString(-596714285)
        Me.GetColumn39.Width = 40
        '
        'GetColumn40
        '
        DataGridViewCellStyle20.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle20.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn40.DefaultCellStyle = DataGridViewCellStyle20
        Me.GetColumn40.HeaderText = StringDecryptor.DecryptString(-596713488)
        Me.GetColumn40.Name = StringDecryptor.DecryptString(-596714251)
        Me.GetColumn40.Width = 35
        '
        'GetColumn41
        '
        DataGridViewCellStyle21.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle21.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn41.DefaultCellStyle = DataGridViewCellStyle21
        Me.GetColumn41.HeaderText = StringDecryptor.DecryptString(-596713589)
        Me.GetColumn41.Name = StringDecryptor.DecryptString(-596714366)
        Me.GetColumn41.Width = 35
        '
        'GetColumn42
        '
        DataGridViewCellStyle22.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle22.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn42.DefaultCellStyle = DataGridViewCellStyle22
        Me.GetColumn42.HeaderText = StringDecryptor.DecryptString(-596713560)
        Me.GetColumn42.Name = StringDecryptor.DecryptString(-596714332)
        Me.GetColumn42.Width = 35
        '
        'GetTabPage3
        '
        Me.GetTabPage3.Controls.Add(Me.GetDataGridView3)
        Me.GetTabPage3.Location = New System.Drawing.Point(4, 22)
        Me.GetTabPage3.Name = StringDecryptor.DecryptString(-596716730)
        Me.GetTabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.GetTabPage3.Size = New System.Drawing.Size(248, 223)
        Me.GetTabPage3.TabIndex = 3
        Me.GetTabPage3.Text = StringDecryptor.DecryptString(-596716713)
        Me.GetTabPage3.UseVisualStyleBackColor = True
        '
        'GetDataGridView3
        '
        Me.GetDataGridView3.AllowUserToAddRows = False
        Me.GetDataGridView3.AllowUserToOrderColumns = True
        Me.GetDataGridView3.AllowUserToResizeColumns = False
        Me.GetDataGridView3.AllowUserToResizeRows = False
        Me.GetDataGridView3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GetDataGridView3.BackgroundColor = System.Drawing.Color.White
        Me.GetDataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetDataGridView3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetColumn43, Me.GetColumn44, Me.GetColumn45, Me.GetColumn46, Me.GetColumn47, Me.GetColumn48, Me.GetColumn49, Me.GetColumn50, Me.GetColumn51, Me.GetColumn52, Me.SetColumn53})
        Me.GetDataGridView3.Location = New System.Drawing.Point(0, 0)
        Me.GetDataGridView3.Margin = New System.Windows.Forms.Padding(0)
        Me.GetDataGridView3.Name = StringDecryptor.DecryptString(-596716704)
        Me.GetDataGridView3.RowHeadersWidth = 20
        Me.GetDataGridView3.Size = New System.Drawing.Size(248, 223)
        Me.GetDataGridView3.TabIndex = 2
        '
        'GetColumn43
        '
        DataGridViewCellStyle23.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle23.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn43.DefaultCellStyle = DataGridViewCellStyle23
        Me.GetColumn43.HeaderText = StringDecryptor.DecryptString(-596715355)
        Me.GetColumn43.Name = StringDecryptor.DecryptString(-596716688)
        Me.GetColumn43.Width = 35
        '
        'GetColumn44
        '
        DataGridViewCellStyle24.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle24.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn44.DefaultCellStyle = DataGridViewCellStyle24
        Me.GetColumn44.HeaderText = StringDecryptor.DecryptString(-596715331)
        Me.GetColumn44.Name = StringDecryptor.DecryptString(-596716782)
        Me.GetColumn44.Width = 45
        '
        'GetColumn45
        '
        DataGridViewCellStyle25.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle25.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn45.DefaultCellStyle = DataGridViewCellStyle25
        Me.GetColumn45.HeaderText = StringDecryptor.DecryptString(-596713641)
        Me.GetColumn45.Name = StringDecryptor.DecryptString(-596716748)
        Me.GetColumn45.Width = 45
        '
        'GetColumn46
        '
        DataGridViewCellStyle26.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle26.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn46.DefaultCellStyle = DataGridViewCellStyle26
        Me.GetColumn46.HeaderText = StringDecryptor.DecryptString(-596713615)
        Me.GetColumn46.Name = StringDecryptor.DecryptString(-596716586)
        Me.GetColumn46.Width = 40
        '
        'GetColumn47
        '
        DataGridViewCellStyle27.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle27.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn47.DefaultCellStyle = DataGridViewCellStyle27
        Me.GetColumn47.HeaderText = StringDecryptor.DecryptString(-596713717)
        Me.GetColumn47.Name = StringDecryptor.DecryptString(-596716552)
        Me.GetColumn47.Width = 40
        '
        'GetColumn48
        '
        DataGridViewCellStyle28.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle28.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn48.DefaultCellStyle = DataGridViewCellStyle28
        Me.GetColumn48.HeaderText = StringDecryptor.DecryptString(-596713691)
        Me.GetColumn48.Name = StringDecryptor.DecryptString(-596716646)
        Me.GetColumn48.Width = 45
        '
        'GetColumn49
        '
        DataGridViewCellStyle29.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle29.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn49.DefaultCellStyle = DataGridViewCellStyle29
        Me.GetColumn49.HeaderText = StringDecryptor.DecryptString(-596713666)
        Me.GetColumn49.Name = StringDecryptor.DecryptString(-596716629)
        Me.GetColumn49.Width = 35
        '
        'GetColumn50
        '
        DataGridViewCellStyle30.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle30.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn50.DefaultCellStyle = DataGridViewCellStyle30
        Me.GetColumn50.HeaderText = StringDecryptor.DecryptString(-596713511)
        Me.GetColumn50.Name = StringDecryptor.DecryptString(-596716979)
        Me.GetColumn50.Width = 40
        '
        'GetColumn51
        '
        DataGridViewCellStyle31.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle31.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn51.DefaultCellStyle = DataGridViewCellStyle31
        Me.GetColumn51.HeaderText = StringDecryptor.DecryptString(-596713488)
        Me.GetColumn51.Name = StringDecryptor.DecryptString(-596716945)
        Me.GetColumn51.Width = 35
        '
        'GetColumn52
        '
        DataGridViewCellStyle32.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle32.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn52.DefaultCellStyle = DataGridViewCellStyle32
        Me.GetColumn52.HeaderText = StringDecryptor.DecryptString(-596713589)
        Me.GetColumn52.Name = StringDecryptor.DecryptString(-596716932)
        Me.GetColumn52.Width = 35
        '
        'SetColumn53
        '
        DataGridViewCellStyle33.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle33.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.SetColumn53.DefaultCellStyle = DataGridViewCellStyle33
        Me.SetColumn53.HeaderText = StringDecryptor.DecryptString(-596713560)
        Me.SetColumn53.Name = StringDecryptor.DecryptString(-596717026)
        Me.SetColumn53.Width = 35
        '
        'GetTabPage4
        '
        Me.GetTabPage4.Controls.Add(Me.GetDataGridView4)
        Me.GetTabPage4.Location = New System.Drawing.Point(4, 22)
        Me.GetTabPage4.Name = StringDecryptor.DecryptString(-596716864)
        Me.GetTabPage4.Size = New System.Drawing.Size(248, 223)
        Me.GetTabPage4.TabIndex = 4
        Me.GetTabPage4.Text = StringDecryptor.DecryptString(-596716847)
        Me.GetTabPage4.UseVisualStyleBackColor = True
        '
        'GetDataGridView4
        '
        Me.GetDataGridView4.AllowUserToAddRows = False
        Me.GetDataGridView4.AllowUserToOrderColumns = True
        Me.GetDataGridView4.AllowUserToResizeColumns = False
        Me.GetDataGridView4.AllowUserToResizeRows = False
        Me.GetDataGridView4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GetDataGridView4.BackgroundColor = System.Drawing.Color.White
        Me.GetDataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetDataGridView4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column10, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn28, Me.Column11, Me.Column12, Me.Column13, Me.Column14, Me.Column15, Me.Column16})
        Me.GetDataGridView4.Location = New System.Drawing.Point(0, 0)
        Me.GetDataGridView4.Margin = New System.Windows.Forms.Padding(0)
        Me.GetDataGridView4.Name = StringDecryptor.DecryptString(-596716838)
        Me.GetDataGridView4.RowHeadersWidth = 20
        Me.GetDataGridView4.Size = New System.Drawing.Size(248, 223)
        Me.GetDataGridView4.TabIndex = 3
        '
        'Column10
        '
        DataGridViewCellStyle34.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle34.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.Column10.DefaultCellStyle = DataGridViewCellStyle34
        Me.Column10.HeaderText = StringDecryptor.DecryptString(-596713560)
        Me.Column10.Name = StringDecryptor.DecryptString(-596716822)
        Me.Column10.Visible = False
        Me.Column10.Width = 32
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewCellStyle35.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle35.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn29.HeaderText = StringDecryptor.DecryptString(-596716805)
        Me.DataGridViewTextBoxColumn29.Name = StringDecryptor.DecryptString(-596716922)
        Me.DataGridViewTextBoxColumn29.Width = 112
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle36.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle36.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn28.HeaderText = StringDecryptor.DecryptString(-596716888)
        Me.DataGridViewTextBoxColumn28.Name = StringDecryptor.DecryptString(-596716873)
        Me.DataGridViewTextBoxColumn28.Width = 112
        '
        'Column11
        '
        DataGridViewCellStyle37.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle37.NullValue = StringDecryptor.DecryptString(-596717223)
        Me.Column11.DefaultCellStyle = DataGridViewCellStyle37
        Me.Column11.HeaderText = StringDecryptor.DecryptString(-596717215)
        Me.Column11.Name = StringDecryptor.DecryptString(-596717215)
        Me.Column11.Visible = False
        '
        'Column12
        '
        DataGridViewCellStyle38.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle38.NullValue = StringDecryptor.DecryptString(-596717223)
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle38
        Me.Column12.HeaderText = StringDecryptor.DecryptString(-596717202)
        Me.Column12.Name = StringDecryptor.DecryptString(-596717202)
        Me.Column12.Visible = False
        '
        'Column13
        '
        DataGridViewCellStyle39.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle39.NullValue = StringDecryptor.DecryptString(-596717223)
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle39
        Me.Column13.HeaderText = StringDecryptor.DecryptString(-596717185)
        Me.Column13.Name = StringDecryptor.DecryptString(-596717185)
        Me.Column13.Visible = False
        '
        'Column14
        '
        DataGridViewCellStyle40.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle40.NullValue = StringDecryptor.DecryptString(-596717223)
        Me.Column14.DefaultCellStyle = DataGridViewCellStyle40
        Me.Column14.HeaderText = StringDecryptor.DecryptString(-596717300)
        Me.Column14.Name = StringDecryptor.DecryptString(-596717300)
        Me.Column14.Visible = False
        '
        'Column15
        '
        DataGridViewCellStyle41.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle41.NullValue = StringDecryptor.DecryptString(-596717223)
        Me.Column15.DefaultCellStyle = DataGridViewCellStyle41
        Me.Column15.HeaderText = StringDecryptor.DecryptString(-596717283)
        Me.Column15.Name = StringDecryptor.DecryptString(-596717283)
        Me.Column15.Visible = False
        '
        'Column16
        '
        DataGridViewCellStyle42.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle42.NullValue = StringDecryptor.DecryptString(-596717223)
        Me.Column16.DefaultCellStyle = DataGridViewCellStyle42
        Me.Column16.HeaderText = StringDecryptor.DecryptString(-596717270)
        Me.Column16.Name = StringDecryptor.DecryptString(-596717270)
        Me.Column16.Visible = False
        '
        'GetTabPage52
        '
        Me.GetTabPage52.Controls.Add(Me.GetDataGridView5)
        Me.GetTabPage52.Location = New System.Drawing.Point(4, 22)
        Me.GetTabPage52.Name = StringDecryptor.DecryptString(-596717253)
        Me.GetTabPage52.Size = New System.Drawing.Size(248, 223)
        Me.GetTabPage52.TabIndex = 5
        Me.GetTabPage52.Text = StringDecryptor.DecryptString(-596717112)
        Me.GetTabPage52.UseVisualStyleBackColor = True
        '
        'GetDataGridView5
        '
        Me.GetDataGridView5.AllowUserToAddRows = False
        Me.GetDataGridView5.AllowUserToDeleteRows = False
        Me.GetDataGridView5.AllowUserToResizeRows = False
        Me.GetDataGridView5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.GetDataGridView5.BackgroundColor = System.Drawing.Color.White
        Me.GetDataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetDataGridView5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetColumn54, Me.GetColumn55, Me.GetColumn56, Me.GetColumn57, Me.GetColumn58, Me.GetColumn59, Me.GetColumn60, Me.GridColumn61, Me.GetColumn62, Me.GetColumn63, Me.GetColumn64})
        Me.GetDataGridView5.Location = New System.Drawing.Point(0, 0)
        Me.GetDataGridView5.Margin = New System.Windows.Forms.Padding(0)
        Me.GetDataGridView5.Name = StringDecryptor.DecryptString(-596717102)
        Me.GetDataGridView5.ReadOnly = True
        Me.GetDataGridView5.RowHeadersWidth = 20
        Me.GetDataGridView5.Size = New System.Drawing.Size(248, 223)
        Me.GetDataGridView5.TabIndex = 3
        '
        'GetColumn54
        '
        DataGridViewCellStyle43.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle43.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn54.DefaultCellStyle = DataGridViewCellStyle43
        Me.GetColumn54.HeaderText = StringDecryptor.DecryptString(-596715355)
        Me.GetColumn54.Name = StringDecryptor.DecryptString(-596717085)
        Me.GetColumn54.ReadOnly = True
        Me.GetColumn54.Width = 35
        '
        'GetColumn55
        '
        DataGridViewCellStyle44.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle44.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn55.DefaultCellStyle = DataGridViewCellStyle44
        Me.GetColumn55.HeaderText = StringDecryptor.DecryptString(-596715331)
        Me.GetColumn55.Name = StringDecryptor.DecryptString(-596717179)
        Me.GetColumn55.ReadOnly = True
        Me.GetColumn55.Width = 45
        '
        'GetColumn56
        '
        DataGridViewCellStyle45.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle45.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn56.DefaultCellStyle = DataGridViewCellStyle45
        Me.GetColumn56.HeaderText = StringDecryptor.DecryptString(-596713641)
        Me.GetColumn56.Name = StringDecryptor.DecryptString(-596717145)
        Me.GetColumn56.ReadOnly = True
        Me.GetColumn56.Width = 45
        '
        'GetColumn57
        '
        DataGridViewCellStyle46.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle46.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn57.DefaultCellStyle = DataGridViewCellStyle46
        Me.GetColumn57.HeaderText = StringDecryptor.DecryptString(-596713615)
        Me.GetColumn57.Name = StringDecryptor.DecryptString(-596717495)
        Me.GetColumn57.ReadOnly = True
        Me.GetColumn57.Width = 40
        '
        'GetColumn58
        '
        DataGridViewCellStyle47.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle47.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn58.DefaultCellStyle = DataGridViewCellStyle47
        Me.GetColumn58.HeaderText = StringDecryptor.DecryptString(-596713717)
        Me.GetColumn58.Name = StringDecryptor.DecryptString(-596717461)
        Me.GetColumn58.ReadOnly = True
        Me.GetColumn58.Width = 40
        '
        'GetColumn59
        '
        DataGridViewCellStyle48.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle48.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn59.DefaultCellStyle = DataGridViewCellStyle48
        Me.GetColumn59.HeaderText = StringDecryptor.DecryptString(-596713691)
        Me.GetColumn59.Name = StringDecryptor.DecryptString(-596717555)
        Me.GetColumn59.ReadOnly = True
        Me.GetColumn59.Width = 45
        '
        'GetColumn60
        '
        DataGridViewCellStyle49.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle49.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn60.DefaultCellStyle = DataGridViewCellStyle49
        Me.GetColumn60.HeaderText = StringDecryptor.DecryptString(-596713589)
        Me.GetColumn60.Name = StringDecryptor.DecryptString(-596717542)
        Me.GetColumn60.ReadOnly = True
        Me.GetColumn60.Width = 35
        '
        'GridColumn61
        '
        DataGridViewCellStyle50.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle50.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GridColumn61.DefaultCellStyle = DataGridViewCellStyle50
        Me.GridColumn61.HeaderText = StringDecryptor.DecryptString(-596713811)
        Me.GridColumn61.Name = StringDecryptor.DecryptString(-596717508)
        Me.GridColumn61.ReadOnly = True
        Me.GridColumn61.Width = 40
        '
        'GetColumn62
        '
        DataGridViewCellStyle51.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle51.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn62.DefaultCellStyle = DataGridViewCellStyle51
        Me.GetColumn62.HeaderText = StringDecryptor.DecryptString(-596713488)
        Me.GetColumn62.Name = StringDecryptor.DecryptString(-596717363)
        Me.GetColumn62.ReadOnly = True
        Me.GetColumn62.Width = 35
        '
        'GetColumn63
        '
        DataGridViewCellStyle52.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle52.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn63.DefaultCellStyle = DataGridViewCellStyle52
        Me.GetColumn63.HeaderText = StringDecryptor.DecryptString(-596713589)
        Me.GetColumn63.Name = StringDecryptor.DecryptString(-596717350)
        Me.GetColumn63.ReadOnly = True
        Me.GetColumn63.Width = 35
        '
        'GetColumn64
        '
        DataGridViewCellStyle53.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle53.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn64.DefaultCellStyle = DataGridViewCellStyle53
        Me.GetColumn64.HeaderText = StringDecryptor.DecryptString(-596713560)
        Me.GetColumn64.Name = StringDecryptor.DecryptString(-596717333)
        Me.GetColumn64.ReadOnly = True
        Me.GetColumn64.Width = 35
        '
        'GetGroupBox1
        '
        Me.GetGroupBox1.Controls.Add(Me.GetButton2)
        Me.GetGroupBox1.Controls.Add(Me.UnitComboBox)
        Me.GetGroupBox1.Controls.Add(Me.UnitLabel)
        Me.GetGroupBox1.Controls.Add(Me.GetButton1)
        Me.GetGroupBox1.Controls.Add(Me.DatumLabel)
        Me.GetGroupBox1.Controls.Add(Me.IterationUpDown)
        Me.GetGroupBox1.Controls.Add(Me.CoordLabel)
        Me.GetGroupBox1.Controls.Add(Me.LimitUpDown)
        Me.GetGroupBox1.Controls.Add(Me.GetLabel1)
        Me.GetGroupBox1.Controls.Add(Me.PrecisionLabel)
        Me.GetGroupBox1.Controls.Add(Me.GetLabel2)
        Me.GetGroupBox1.Controls.Add(Me.OffsetUpDown)
        Me.GetGroupBox1.Controls.Add(Me.PrecisionUpDown)
        Me.GetGroupBox1.Controls.Add(Me.ScaleUpDown)
        Me.GetGroupBox1.Controls.Add(Me.ToleranceUpDown)
        Me.GetGroupBox1.Controls.Add(Me.HeightUpDown)
        Me.GetGroupBox1.Controls.Add(Me.ToleranceLabel)
        Me.GetGroupBox1.Controls.Add(Me.WidthUpDown)
        Me.GetGroupBox1.Controls.Add(Me.IterationLabel)
        Me.GetGroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GetGroupBox1.Name = StringDecryptor.DecryptString(-596717427)
        Me.GetGroupBox1.Size = New System.Drawing.Size(253, 159)
        Me.GetGroupBox1.TabIndex = 48
        Me.GetGroupBox1.TabStop = False
        Me.GetGroupBox1.Text = StringDecryptor.DecryptString(-596720614)
        '
        'GetButton2
        '
        Me.GetButton2.Location = New System.Drawing.Point(131, 54)
        Me.GetButton2.Name = StringDecryptor.DecryptString(-596717411)
        Me.GetButton2.Size = New System.Drawing.Size(48, 20)
        Me.GetButton2.TabIndex = 45
        Me.GetButton2.Text = StringDecryptor.DecryptString(-596717397)
        Me.GetButton2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.GetButton2.UseVisualStyleBackColor = True
        '
        'UnitComboBox
        '
        Me.UnitComboBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UnitComboBox.FormattingEnabled = True
        Me.UnitComboBox.Items.AddRange(New Object() {StringDecryptor.DecryptString(-596717386), StringDecryptor.DecryptString(-596715710)})
        Me.UnitComboBox.Location = New System.Drawing.Point(65, 23)
        Me.UnitComboBox.Name = StringDecryptor.DecryptString(-596715700)
        Me.UnitComboBox.Size = New System.Drawing.Size(60, 21)
        Me.UnitComboBox.TabIndex = 16
        Me.UnitComboBox.Text = StringDecryptor.DecryptString(-596717386)
        '
        'UnitLabel
        '
        Me.UnitLabel.AutoSize = True
        Me.UnitLabel.Location = New System.Drawing.Point(25, 26)
        Me.UnitLabel.Name = StringDecryptor.DecryptString(-596715684)
        Me.UnitLabel.Size = New System.Drawing.Size(34, 13)
        Me.UnitLabel.TabIndex = 1
        Me.UnitLabel.Text = StringDecryptor.DecryptString(-596715670)
        '
        'GetButton1
        '
        Me.GetButton1.Location = New System.Drawing.Point(131, 130)
        Me.GetButton1.Name = StringDecryptor.DecryptString(-596715658)
        Me.GetButton1.Size = New System.Drawing.Size(115, 23)
        Me.GetButton1.TabIndex = 44
        Me.GetButton1.Text = StringDecryptor.DecryptString(-596715772)
        Me.GetButton1.UseVisualStyleBackColor = True
        '
        'DatumLabel
        '
        Me.DatumLabel.AutoSize = True
        Me.DatumLabel.Location = New System.Drawing.Point(27, 54)
        Me.DatumLabel.Name = StringDecryptor.DecryptString(-596715760)
        Me.DatumLabel.Size = New System.Drawing.Size(32, 13)
        Me.DatumLabel.TabIndex = 17
        Me.DatumLabel.Text = StringDecryptor.DecryptString(-596715746)
        '
        'IterationUpDown
        '
        Me.IterationUpDown.Location = New System.Drawing.Point(65, 104)
        Me.IterationUpDown.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.IterationUpDown.Name = StringDecryptor.DecryptString(-596715725)
        Me.IterationUpDown.Size = New System.Drawing.Size(60, 20)
        Me.IterationUpDown.TabIndex = 43
        Me.IterationUpDown.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'CoordLabel
        '
        Me.CoordLabel.AutoSize = True
        Me.CoordLabel.Location = New System.Drawing.Point(26, 132)
        Me.CoordLabel.Name = StringDecryptor.DecryptString(-596715578)
        Me.CoordLabel.Size = New System.Drawing.Size(33, 13)
        Me.CoordLabel.TabIndex = 19
        Me.CoordLabel.Text = StringDecryptor.DecryptString(-596715564)
        '
        'LimitUpDown
        '
        Me.LimitUpDown.Location = New System.Drawing.Point(185, 104)
        Me.LimitUpDown.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.LimitUpDown.Name = StringDecryptor.DecryptString(-596715552)
        Me.LimitUpDown.Size = New System.Drawing.Size(60, 20)
        Me.LimitUpDown.TabIndex = 42
        Me.LimitUpDown.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'GetLabel1
        '
        Me.GetLabel1.AutoSize = True
        Me.GetLabel1.Location = New System.Drawing.Point(137, 106)
        Me.GetLabel1.Name = StringDecryptor.DecryptString(-596715529)
        Me.GetLabel1.Size = New System.Drawing.Size(42, 13)
        Me.GetLabel1.TabIndex = 41
        Me.GetLabel1.Text = StringDecryptor.DecryptString(-596715643)
        '
        'PrecisionLabel
        '
        Me.PrecisionLabel.AutoSize = True
        Me.PrecisionLabel.Location = New System.Drawing.Point(158, 30)
        Me.PrecisionLabel.Name = StringDecryptor.DecryptString(-596715629)
        Me.PrecisionLabel.Size = New System.Drawing.Size(21, 13)
        Me.PrecisionLabel.TabIndex = 25
        Me.PrecisionLabel.Text = StringDecryptor.DecryptString(-596715615)
        '
        'GetLabel2
        '
        Me.GetLabel2.AutoSize = True
        Me.GetLabel2.Location = New System.Drawing.Point(17, 106)
        Me.GetLabel2.Name = StringDecryptor.DecryptString(-596715605)
        Me.GetLabel2.Size = New System.Drawing.Size(42, 13)
        Me.GetLabel2.TabIndex = 40
        Me.GetLabel2.Text = StringDecryptor.DecryptString(-596715591)
        '
        'OffsetUpDown
        '
        Me.OffsetUpDown.Location = New System.Drawing.Point(185, 54)
        Me.OffsetUpDown.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.OffsetUpDown.Name = StringDecryptor.DecryptString(-596715961)
        Me.OffsetUpDown.Size = New System.Drawing.Size(60, 20)
        Me.OffsetUpDown.TabIndex = 31
        '
        'PrecisionUpDown
        '
        Me.PrecisionUpDown.Location = New System.Drawing.Point(65, 78)
        Me.PrecisionUpDown.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.PrecisionUpDown.Name = StringDecryptor.DecryptString(-596715942)
        Me.PrecisionUpDown.Size = New System.Drawing.Size(60, 20)
        Me.PrecisionUpDown.TabIndex = 39
        '
        'ScaleUpDown
        '
        Me.ScaleUpDown.Location = New System.Drawing.Point(65, 130)
        Me.ScaleUpDown.Maximum = New Decimal(New Integer() {36000, 0, 0, 0})
        Me.ScaleUpDown.Name = StringDecryptor.DecryptString(-596715919)
        Me.ScaleUpDown.Size = New System.Drawing.Size(60, 20)
        Me.ScaleUpDown.TabIndex = 33
        Me.ScaleUpDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ToleranceUpDown
        '
        Me.ToleranceUpDown.Location = New System.Drawing.Point(185, 78)
        Me.ToleranceUpDown.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.ToleranceUpDown.Name = StringDecryptor.DecryptString(-596716028)
        Me.ToleranceUpDown.Size = New System.Drawing.Size(60, 20)
        Me.ToleranceUpDown.TabIndex = 38
        '
        'HeightUpDown
        '
        Me.HeightUpDown.Location = New System.Drawing.Point(65, 52)
        Me.HeightUpDown.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.HeightUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.HeightUpDown.Name = StringDecryptor.DecryptString(-596716005)
        Me.HeightUpDown.Size = New System.Drawing.Size(60, 20)
        Me.HeightUpDown.TabIndex = 34
        Me.HeightUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'ToleranceLabel
        '
        Me.ToleranceLabel.AutoSize = True
        Me.ToleranceLabel.Location = New System.Drawing.Point(138, 80)
        Me.ToleranceLabel.Name = StringDecryptor.DecryptString(-596715986)
        Me.ToleranceLabel.Size = New System.Drawing.Size(41, 13)
        Me.ToleranceLabel.TabIndex = 37
        Me.ToleranceLabel.Text = StringDecryptor.DecryptString(-596715972)
        '
        'WidthUpDown
        '
        Me.WidthUpDown.Location = New System.Drawing.Point(185, 28)
        Me.WidthUpDown.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.WidthUpDown.Name = StringDecryptor.DecryptString(-596715830)
        Me.WidthUpDown.Size = New System.Drawing.Size(60, 20)
        Me.WidthUpDown.TabIndex = 35
        Me.WidthUpDown.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'IterationLabel
        '
        Me.IterationLabel.AutoSize = True
        Me.IterationLabel.Location = New System.Drawing.Point(18, 80)
        Me.IterationLabel.Name = StringDecryptor.DecryptString(-596715807)
        Me.IterationLabel.Size = New System.Drawing.Size(41, 13)
        Me.IterationLabel.TabIndex = 36
        Me.IterationLabel.Text = StringDecryptor.DecryptString(-596715793)
        '
        'GetCheckBox1
        '
        Me.GetCheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GetCheckBox1.AutoSize = True
        Me.GetCheckBox1.Location = New System.Drawing.Point(6, 454)
        Me.GetCheckBox1.Name = StringDecryptor.DecryptString(-596715779)
        Me.GetCheckBox1.Size = New System.Drawing.Size(246, 17)
        Me.GetCheckBox1.TabIndex = 45
        Me.GetCheckBox1.Text = StringDecryptor.DecryptString(-596715891)
        Me.GetCheckBox1.UseVisualStyleBackColor = True
        '
        'GetTabPage6
        '
        Me.GetTabPage6.Controls.Add(Me.GetButton5)
        Me.GetTabPage6.Controls.Add(Me.GetButton6)
        Me.GetTabPage6.Controls.Add(Me.GetPanel1)
        Me.GetTabPage6.Controls.Add(Me.SetButton3)
        Me.GetTabPage6.Controls.Add(Me.GetButton4)
        Me.GetTabPage6.Controls.Add(Me.GetLabel3)
        Me.GetTabPage6.Controls.Add(Me.GetGroupBox2)
        Me.GetTabPage6.Controls.Add(Me.GetNumericUpDown2)
        Me.GetTabPage6.Location = New System.Drawing.Point(4, 40)
        Me.GetTabPage6.Name = StringDecryptor.DecryptString(-596716180)
        Me.GetTabPage6.Size = New System.Drawing.Size(265, 456)
        Me.GetTabPage6.TabIndex = 2
        Me.GetTabPage6.Text = StringDecryptor.DecryptString(-596716163)
        Me.GetTabPage6.UseVisualStyleBackColor = True
        '
        'GetButton5
        '
        Me.GetButton5.Location = New System.Drawing.Point(9, 157)
        Me.GetButton5.Name = StringDecryptor.DecryptString(-596716273)
        Me.GetButton5.Size = New System.Drawing.Size(122, 23)
        Me.GetButton5.TabIndex = 13
        Me.GetButton5.Text = StringDecryptor.DecryptString(-596716259)
        Me.GetButton5.UseVisualStyleBackColor = True
        '
        'GetButton6
        '
        Me.GetButton6.Location = New System.Drawing.Point(135, 157)
        Me.GetButton6.Name = StringDecryptor.DecryptString(-596716245)
        Me.GetButton6.Size = New System.Drawing.Size(122, 23)
        Me.GetButton6.TabIndex = 12
        Me.GetButton6.Text = StringDecryptor.DecryptString(-596716231)
        Me.GetButton6.UseVisualStyleBackColor = True
        '
        'GetPanel1
        '
        Me.GetPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetPanel1.AutoScroll = True
        Me.GetPanel1.Controls.Add(Me.GetPictureBox1)
        Me.GetPanel1.Location = New System.Drawing.Point(3, 188)
        Me.GetPanel1.Name = StringDecryptor.DecryptString(-596716090)
        Me.GetPanel1.Size = New System.Drawing.Size(259, 283)
        Me.GetPanel1.TabIndex = 11
        '
        'GetPictureBox1
        '
        Me.GetPictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GetPictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.GetPictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.GetPictureBox1.Name = StringDecryptor.DecryptString(-596716075)
        Me.GetPictureBox1.Size = New System.Drawing.Size(253, 277)
        Me.GetPictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.GetPictureBox1.TabIndex = 10
        Me.GetPictureBox1.TabStop = False
        '
        'SetButton3
        '
        Me.SetButton3.Location = New System.Drawing.Point(9, 128)
        Me.SetButton3.Name = StringDecryptor.DecryptString(-596716057)
        Me.SetButton3.Size = New System.Drawing.Size(122, 23)
        Me.SetButton3.TabIndex = 9
        Me.SetButton3.Text = StringDecryptor.DecryptString(-596716043)
        Me.SetButton3.UseVisualStyleBackColor = True
        '
        'GetButton4
        '
        Me.GetButton4.Location = New System.Drawing.Point(135, 128)
        Me.GetButton4.Name = StringDecryptor.DecryptString(-596716152)
        Me.GetButton4.Size = New System.Drawing.Size(122, 23)
        Me.GetButton4.TabIndex = 8
        Me.GetButton4.Text = StringDecryptor.DecryptString(-596716138)
        Me.GetButton4.UseVisualStyleBackColor = True
        '
        'GetLabel3
        '
        Me.GetLabel3.AutoSize = True
        Me.GetLabel3.Location = New System.Drawing.Point(30, 24)
        Me.GetLabel3.Name = StringDecryptor.DecryptString(-596716118)
        Me.GetLabel3.Size = New System.Drawing.Size(82, 13)
        Me.GetLabel3.TabIndex = 7
        Me.GetLabel3.Text = StringDecryptor.DecryptString(-596716104)
        '
        'GetGroupBox2
        '
        Me.GetGroupBox2.Controls.Add(Me.GetRadioButton1)
        Me.GetGroupBox2.Controls.Add(Me.GetRadioButton2)
        Me.GetGroupBox2.Controls.Add(Me.GetRadioButton3)
        Me.GetGroupBox2.Controls.Add(Me.GetRadioButton4)
        Me.GetGroupBox2.Location = New System.Drawing.Point(3, 48)
        Me.GetGroupBox2.Name = StringDecryptor.DecryptString(-596716449)
        Me.GetGroupBox2.Size = New System.Drawing.Size(259, 74)
        Me.GetGroupBox2.TabIndex = 1
        Me.GetGroupBox2.TabStop = False
        Me.GetGroupBox2.Text = StringDecryptor.DecryptString(-596716433)
        '
        'GetRadioButton1
        '
        Me.GetRadioButton1.AutoSize = True
        Me.GetRadioButton1.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.GetRadioButton1.Location = New System.Drawing.Point(140, 51)
        Me.GetRadioButton1.Name = StringDecryptor.DecryptString(-596716538)
        Me.GetRadioButton1.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.GetRadioButton1.Size = New System.Drawing.Size(106, 17)
        Me.GetRadioButton1.TabIndex = 3
        Me.GetRadioButton1.Text = StringDecryptor.DecryptString(-596716517)
        Me.GetRadioButton1.UseVisualStyleBackColor = False
        '
        'GetRadioButton2
        '
        Me.GetRadioButton2.AutoSize = True
        Me.GetRadioButton2.BackColor = System.Drawing.Color.Yellow
        Me.GetRadioButton2.Location = New System.Drawing.Point(19, 51)
        Me.GetRadioButton2.Name = StringDecryptor.DecryptString(-596716496)
        Me.GetRadioButton2.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.GetRadioButton2.Size = New System.Drawing.Size(106, 17)
        Me.GetRadioButton2.TabIndex = 2
        Me.GetRadioButton2.Text = StringDecryptor.DecryptString(-596716347)
        Me.GetRadioButton2.UseVisualStyleBackColor = False
        '
        'GetRadioButton3
        '
        Me.GetRadioButton3.AutoSize = True
        Me.GetRadioButton3.BackColor = System.Drawing.Color.LimeGreen
        Me.GetRadioButton3.Location = New System.Drawing.Point(140, 28)
        Me.GetRadioButton3.Name = StringDecryptor.DecryptString(-596716308)
        Me.GetRadioButton3.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.GetRadioButton3.Size = New System.Drawing.Size(106, 17)
        Me.GetRadioButton3.TabIndex = 1
        Me.GetRadioButton3.Text = StringDecryptor.DecryptString(-596716415)
        Me.GetRadioButton3.UseVisualStyleBackColor = False
        '
        'GetRadioButton4
        '
        Me.GetRadioButton4.AutoSize = True
        Me.GetRadioButton4.BackColor = System.Drawing.Color.Gainsboro
        Me.GetRadioButton4.Checked = True
        Me.GetRadioButton4.Location = New System.Drawing.Point(19, 28)
        Me.GetRadioButton4.Name = StringDecryptor.DecryptString(-596716392)
        Me.GetRadioButton4.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.GetRadioButton4.Size = New System.Drawing.Size(106, 17)
        Me.GetRadioButton4.TabIndex = 0
        Me.GetRadioButton4.TabStop = True
        Me.GetRadioButton4.Text = StringDecryptor.DecryptString(-596716371)
        Me.GetRadioButton4.UseVisualStyleBackColor = False
        '
        'GetNumericUpDown2
        '
        Me.GetNumericUpDown2.Location = New System.Drawing.Point(143, 22)
        Me.GetNumericUpDown2.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.GetNumericUpDown2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.GetNumericUpDown2.Name = StringDecryptor.DecryptString(-596710568)
        Me.GetNumericUpDown2.Size = New System.Drawing.Size(90, 20)
        Me.GetNumericUpDown2.TabIndex = 0
        Me.GetNumericUpDown2.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'GetTabPage5
        '
        Me.GetTabPage5.Controls.Add(Me.GetGrid6)
        Me.GetTabPage5.Location = New System.Drawing.Point(4, 40)
        Me.GetTabPage5.Name = StringDecryptor.DecryptString(-596710545)
        Me.GetTabPage5.Size = New System.Drawing.Size(265, 456)
        Me.GetTabPage5.TabIndex = 3
        Me.GetTabPage5.Text = StringDecryptor.DecryptString(-596710529)
        Me.GetTabPage5.UseVisualStyleBackColor = True
        '
        'GetGrid6
        '
        Me.GetGrid6.AllowUserToAddRows = False
        Me.GetGrid6.AllowUserToResizeColumns = False
        Me.GetGrid6.AllowUserToResizeRows = False
        Me.GetGrid6.BackgroundColor = System.Drawing.Color.White
        Me.GetGrid6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GetGrid6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GetColumn65, Me.GetColumn66, Me.GetColumn67, Me.GridColumn68, Me.GetColumn69, Me.GetColumn70, Me.GetColumn71, Me.GetColumn72, Me.GridColumn73})
        Me.GetGrid6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GetGrid6.Location = New System.Drawing.Point(0, 0)
        Me.GetGrid6.Name = StringDecryptor.DecryptString(-596710638)
        Me.GetGrid6.RowHeadersWidth = 20
        Me.GetGrid6.Size = New System.Drawing.Size(265, 456)
        Me.GetGrid6.TabIndex = 1
        '
        'GetColumn65
        '
        DataGridViewCellStyle54.Format = StringDecryptor.DecryptString(-596710620)
        DataGridViewCellStyle54.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn65.DefaultCellStyle = DataGridViewCellStyle54
        Me.GetColumn65.HeaderText = StringDecryptor.DecryptString(-596710609)
        Me.GetColumn65.Name = StringDecryptor.DecryptString(-596710597)
        Me.GetColumn65.ReadOnly = True
        Me.GetColumn65.Width = 60
        '
        'GetColumn66
        '
        DataGridViewCellStyle55.Format = StringDecryptor.DecryptString(-596710620)
        DataGridViewCellStyle55.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn66.DefaultCellStyle = DataGridViewCellStyle55
        Me.GetColumn66.HeaderText = StringDecryptor.DecryptString(-596710456)
        Me.GetColumn66.Name = StringDecryptor.DecryptString(-596710444)
        Me.GetColumn66.ReadOnly = True
        Me.GetColumn66.Width = 60
        '
        'GetColumn67
        '
        DataGridViewCellStyle56.Format = StringDecryptor.DecryptString(-596710620)
        DataGridViewCellStyle56.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn67.DefaultCellStyle = DataGridViewCellStyle56
        Me.GetColumn67.HeaderText = StringDecryptor.DecryptString(-596710427)
        Me.GetColumn67.Name = StringDecryptor.DecryptString(-596710415)
        Me.GetColumn67.ReadOnly = True
        Me.GetColumn67.Width = 60
        '
        'GridColumn68
        '
        DataGridViewCellStyle57.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle57.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GridColumn68.DefaultCellStyle = DataGridViewCellStyle57
        Me.GridColumn68.HeaderText = StringDecryptor.DecryptString(-596710402)
        Me.GridColumn68.Name = StringDecryptor.DecryptString(-596710515)
        Me.GridColumn68.ReadOnly = True
        Me.GridColumn68.Width = 60
        '
        'GetColumn69
        '
        DataGridViewCellStyle58.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle58.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn69.DefaultCellStyle = DataGridViewCellStyle58
        Me.GetColumn69.HeaderText = StringDecryptor.DecryptString(-596710502)
        Me.GetColumn69.Name = StringDecryptor.DecryptString(-596710488)
        Me.GetColumn69.ReadOnly = True
        Me.GetColumn69.Width = 60
        '
        'GetColumn70
        '
        DataGridViewCellStyle59.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle59.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn70.DefaultCellStyle = DataGridViewCellStyle59
        Me.GetColumn70.HeaderText = StringDecryptor.DecryptString(-596710471)
        Me.GetColumn70.Name = StringDecryptor.DecryptString(-596710841)
        Me.GetColumn70.ReadOnly = True
        Me.GetColumn70.Width = 60
        '
        'GetColumn71
        '
        DataGridViewCellStyle60.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle60.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn71.DefaultCellStyle = DataGridViewCellStyle60
        Me.GetColumn71.HeaderText = StringDecryptor.DecryptString(-596710828)
        Me.GetColumn71.Name = StringDecryptor.DecryptString(-596710814)
        Me.GetColumn71.ReadOnly = True
        Me.GetColumn71.Width = 60
        '
        'GetColumn72
        '
        DataGridViewCellStyle61.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle61.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GetColumn72.DefaultCellStyle = DataGridViewCellStyle61
        Me.GetColumn72.HeaderText = StringDecryptor.DecryptString(-596710797)
        Me.GetColumn72.Name = StringDecryptor.DecryptString(-596710787)
        Me.GetColumn72.ReadOnly = True
        Me.GetColumn72.Width = 60
        '
        'GridColumn73
        '
        DataGridViewCellStyle62.Format = StringDecryptor.DecryptString(-596713879)
        DataGridViewCellStyle62.NullValue = StringDecryptor.DecryptString(-596713872)
        Me.GridColumn73.DefaultCellStyle = DataGridViewCellStyle62
        Me.GridColumn73.HeaderText = StringDecryptor.DecryptString(-596710902)
        Me.GridColumn73.MaxInputLength = 6
        Me.GridColumn73.Name = StringDecryptor.DecryptString(-596710887)
        Me.GridColumn73.ReadOnly = True
        Me.GridColumn73.Visible = False
        Me.GridColumn73.Width = 60
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.DataGridView1)
        Me.TabPage11.Location = New System.Drawing.Point(4, 40)
        Me.TabPage11.Name = StringDecryptor.DecryptString(-596710874)
        Me.TabPage11.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage11.Size = New System.Drawing.Size(265, 456)
        Me.TabPage11.TabIndex = 4
        Me.TabPage11.Text = StringDecryptor.DecryptString(-596710858)
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ControlLightLight
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(3, 3)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = StringDecryptor.DecryptString(-596710712)
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(259, 450)
        Me.DataGridView1.TabIndex = 0
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.GroupBox5)
        Me.TabPage12.Controls.Add(Me.Panel3)
        Me.TabPage12.Controls.Add(Me.Label21)
        Me.TabPage12.Controls.Add(Me.NumericUpDown10)
        Me.TabPage12.Location = New System.Drawing.Point(4, 40)
        Me.TabPage12.Name = StringDecryptor.DecryptString(-596710692)
        Me.TabPage12.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage12.Size = New System.Drawing.Size(265, 456)
        Me.TabPage12.TabIndex = 5
        Me.TabPage12.Text = StringDecryptor.DecryptString(-596710676)
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RadioButton7)
        Me.GroupBox5.Controls.Add(Me.RadioButton8)
        Me.GroupBox5.Location = New System.Drawing.Point(3, 48)
        Me.GroupBox5.Name = StringDecryptor.DecryptString(-596710783)
        Me.GroupBox5.Size = New System.Drawing.Size(259, 46)
        Me.GroupBox5.TabIndex = 20
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = StringDecryptor.DecryptString(-596710767)
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.RadioButton7.Location = New System.Drawing.Point(140, 19)
        Me.RadioButton7.Name = StringDecryptor.DecryptString(-596710750)
        Me.RadioButton7.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.RadioButton7.Size = New System.Drawing.Size(105, 17)
        Me.RadioButton7.TabIndex = 1
        Me.RadioButton7.Text = StringDecryptor.DecryptString(-596710729)
        Me.RadioButton7.UseVisualStyleBackColor = False
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.RadioButton8.Checked = True
        Me.RadioButton8.Location = New System.Drawing.Point(19, 19)
        Me.RadioButton8.Name = StringDecryptor.DecryptString(-596711072)
        Me.RadioButton8.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.RadioButton8.Size = New System.Drawing.Size(114, 17)
        Me.RadioButton8.TabIndex = 0
        Me.RadioButton8.TabStop = True
        Me.RadioButton8.Text = StringDecryptor.DecryptString(-596711051)
        Me.RadioButton8.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.PictureBox4)
        Me.Panel3.Location = New System.Drawing.Point(3, 100)
        Me.Panel3.Name = StringDecryptor.DecryptString(-596711153)
        Me.Panel3.Size = New System.Drawing.Size(259, 353)
        Me.Panel3.TabIndex = 19
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox4.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox4.Name = StringDecryptor.DecryptString(-596711142)
        Me.PictureBox4.Size = New System.Drawing.Size(253, 347)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabIndex = 10
        Me.PictureBox4.TabStop = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(30, 24)
        Me.Label21.Name = StringDecryptor.DecryptString(-596711124)
        Me.Label21.Size = New System.Drawing.Size(82, 13)
        Me.Label21.TabIndex = 16
        Me.Label21.Text = StringDecryptor.DecryptString(-596716104)
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.Location = New System.Drawing.Point(143, 22)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown10.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown10.Name = StringDecryptor.DecryptString(-596711110)
        Me.NumericUpDown10.Size = New System.Drawing.Size(90, 20)
        Me.NumericUpDown10.TabIndex = 14
        Me.NumericUpDown10.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'SetTrackBar1
        '
        Me.SetTrackBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SetTrackBar1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.SetTrackBar1.Location = New System.Drawing.Point(33, 533)
        Me.SetTrackBar1.Maximum = 16
        Me.SetTrackBar1.Minimum = 1
        Me.SetTrackBar1.Name = StringDecryptor.DecryptString(-596710960)
        Me.SetTrackBar1.Size = New System.Drawing.Size(160, 45)
        Me.SetTrackBar1.TabIndex = 29
        Me.SetTrackBar1.Value = 2
        '
        'GetTimer1
        '
        Me.GetTimer1.Interval = 400
        '
        'GetBackgroundWorker1
        '
        Me.GetBackgroundWorker1.WorkerReportsProgress = True
        '
        'CheckBox2
        '
        Me.CheckBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(18, 538)
        Me.CheckBox2.Name = StringDecryptor.DecryptString(-596710943)
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 31
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ErrorLogToolStripMenuItem
        '
        Me.ErrorLogToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ErrorLogToolStripMenuItem.Name = StringDecryptor.DecryptString(-596710927)
        Me.ErrorLogToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.ErrorLogToolStripMenuItem.Text = StringDecryptor.DecryptString(-596711023)
        Me.ErrorLogToolStripMenuItem.Visible = False
        '
        'MapConvForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.SetTrackBar1)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.MainToolStrip)
        Me.Controls.Add(Me.ToolPanel)
        Me.Controls.Add(Me.MainMenu)
        Me.MainMenuStrip = Me.MainMenu
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = StringDecryptor.DecryptString(-596711007)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = StringDecryptor.DecryptString(-596710989)
        Me.ToolPanel.ResumeLayout(False)
        CType(Me.MapPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        Me.ProjectionGroup.ResumeLayout(False)
        Me.ProjectionGroup.PerformLayout()
        Me.MainToolStrip.ResumeLayout(False)
        Me.MainToolStrip.PerformLayout()
        Me.MainTabs.ResumeLayout(False)
        Me.MapTab.ResumeLayout(False)
        CType(Me.GetPicture3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsTab.ResumeLayout(False)
        Me.SettingsTab.PerformLayout()
        Me.GetTabControl1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.MapGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetTabPage1.ResumeLayout(False)
        CType(Me.GetDataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetTabPage2.ResumeLayout(False)
        CType(Me.GetDataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetTabPage3.ResumeLayout(False)
        CType(Me.GetDataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetTabPage4.ResumeLayout(False)
        CType(Me.GetDataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetTabPage52.ResumeLayout(False)
        CType(Me.GetDataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGroupBox1.ResumeLayout(False)
        Me.GetGroupBox1.PerformLayout()
        CType(Me.IterationUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LimitUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OffsetUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrecisionUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScaleUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToleranceUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeightUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WidthUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetTabPage6.ResumeLayout(False)
        Me.GetTabPage6.PerformLayout()
        Me.GetPanel1.ResumeLayout(False)
        CType(Me.GetPictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetGroupBox2.ResumeLayout(False)
        Me.GetGroupBox2.PerformLayout()
        CType(Me.GetNumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GetTabPage5.ResumeLayout(False)
        CType(Me.GetGrid6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SetTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
