<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewMapForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GenerateButton = New System.Windows.Forms.Button()
        Me.OptionsGroup = New System.Windows.Forms.GroupBox()
        Me.SizeSeparatorLabel = New System.Windows.Forms.Label()
        Me.MapNameBox = New System.Windows.Forms.TextBox()
        Me.BasePositionSeparatorLabel = New System.Windows.Forms.Label()
        Me.MapNameLabel = New System.Windows.Forms.Label()
        Me.MapSizeY = New System.Windows.Forms.TextBox()
        Me.MapSizeX = New System.Windows.Forms.TextBox()
        Me.MapSizeLabel = New System.Windows.Forms.Label()
        Me.BasePositionYBox = New System.Windows.Forms.TextBox()
        Me.CellScaleBox = New System.Windows.Forms.TextBox()
        Me.EnvironmentLabel = New System.Windows.Forms.Label()
        Me.HeightScaleBox = New System.Windows.Forms.TextBox()
        Me.TextureSetLabel = New System.Windows.Forms.Label()
        Me.ViewRadiusBox = New System.Windows.Forms.TextBox()
        Me.BasePositionLabel = New System.Windows.Forms.Label()
        Me.BasePositionXBox = New System.Windows.Forms.TextBox()
        Me.ViewRadiusLabel = New System.Windows.Forms.Label()
        Me.TextureSetBox = New System.Windows.Forms.TextBox()
        Me.HeightScaleLabel = New System.Windows.Forms.Label()
        Me.EnvironmentBox = New System.Windows.Forms.TextBox()
        Me.CellScaleLabel = New System.Windows.Forms.Label()
        Me.OptionsGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'GenerateButton
        '
        Me.GenerateButton.Location = New System.Drawing.Point(107, 230)
        Me.GenerateButton.Name = "Button1"
        Me.GenerateButton.Size = New System.Drawing.Size(165, 31)
        Me.GenerateButton.TabIndex = 33
        Me.GenerateButton.Text = "Create World"
        Me.GenerateButton.UseVisualStyleBackColor = True
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.SizeSeparatorLabel)
        Me.OptionsGroup.Controls.Add(Me.MapNameBox)
        Me.OptionsGroup.Controls.Add(Me.BasePositionSeparatorLabel)
        Me.OptionsGroup.Controls.Add(Me.MapNameLabel)
        Me.OptionsGroup.Controls.Add(Me.MapSizeY)
        Me.OptionsGroup.Controls.Add(Me.MapSizeX)
        Me.OptionsGroup.Controls.Add(Me.MapSizeLabel)
        Me.OptionsGroup.Controls.Add(Me.BasePositionYBox)
        Me.OptionsGroup.Controls.Add(Me.CellScaleBox)
        Me.OptionsGroup.Controls.Add(Me.EnvironmentLabel)
        Me.OptionsGroup.Controls.Add(Me.HeightScaleBox)
        Me.OptionsGroup.Controls.Add(Me.TextureSetLabel)
        Me.OptionsGroup.Controls.Add(Me.ViewRadiusBox)
        Me.OptionsGroup.Controls.Add(Me.BasePositionLabel)
        Me.OptionsGroup.Controls.Add(Me.BasePositionXBox)
        Me.OptionsGroup.Controls.Add(Me.ViewRadiusLabel)
        Me.OptionsGroup.Controls.Add(Me.TextureSetBox)
        Me.OptionsGroup.Controls.Add(Me.HeightScaleLabel)
        Me.OptionsGroup.Controls.Add(Me.EnvironmentBox)
        Me.OptionsGroup.Controls.Add(Me.CellScaleLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 3)
        Me.OptionsGroup.Name = "GroupBox2"
        Me.OptionsGroup.Size = New System.Drawing.Size(260, 229)
        Me.OptionsGroup.TabIndex = 32
        Me.OptionsGroup.TabStop = False
        '
        'SizeSeparatorLabel
        '
        Me.SizeSeparatorLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SizeSeparatorLabel.AutoSize = True
        Me.SizeSeparatorLabel.Location = New System.Drawing.Point(170, 48)
        Me.SizeSeparatorLabel.Name = "Label10"
        Me.SizeSeparatorLabel.Size = New System.Drawing.Size(12, 13)
        Me.SizeSeparatorLabel.TabIndex = 26
        Me.SizeSeparatorLabel.Text = "x"
        '
        'MapNameBox
        '
        Me.MapNameBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MapNameBox.Location = New System.Drawing.Point(95, 19)
        Me.MapNameBox.Name = "MapName"
        Me.MapNameBox.Size = New System.Drawing.Size(159, 20)
        Me.MapNameBox.TabIndex = 13
        Me.MapNameBox.Text = "NewTerrain"
        Me.MapNameBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BasePositionSeparatorLabel
        '
        Me.BasePositionSeparatorLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BasePositionSeparatorLabel.AutoSize = True
        Me.BasePositionSeparatorLabel.Location = New System.Drawing.Point(170, 152)
        Me.BasePositionSeparatorLabel.Name = "Label9"
        Me.BasePositionSeparatorLabel.Size = New System.Drawing.Size(12, 13)
        Me.BasePositionSeparatorLabel.TabIndex = 23
        Me.BasePositionSeparatorLabel.Text = "x"
        '
        'MapNameLabel
        '
        Me.MapNameLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MapNameLabel.AutoSize = True
        Me.MapNameLabel.Location = New System.Drawing.Point(18, 22)
        Me.MapNameLabel.Name = "Label8"
        Me.MapNameLabel.Size = New System.Drawing.Size(71, 13)
        Me.MapNameLabel.TabIndex = 21
        Me.MapNameLabel.Text = "Map Filename"
        '
        'MapSizeY
        '
        Me.MapSizeY.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MapSizeY.Location = New System.Drawing.Point(184, 45)
        Me.MapSizeY.Name = "MapSizeY"
        Me.MapSizeY.Size = New System.Drawing.Size(70, 20)
        Me.MapSizeY.TabIndex = 25
        Me.MapSizeY.Text = "1"
        '
        'MapSizeX
        '
        Me.MapSizeX.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MapSizeX.Location = New System.Drawing.Point(95, 45)
        Me.MapSizeX.Name = "MapSizeX"
        Me.MapSizeX.Size = New System.Drawing.Size(70, 20)
        Me.MapSizeX.TabIndex = 24
        Me.MapSizeX.Text = "1"
        Me.MapSizeX.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MapSizeLabel
        '
        Me.MapSizeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MapSizeLabel.AutoSize = True
        Me.MapSizeLabel.Location = New System.Drawing.Point(38, 48)
        Me.MapSizeLabel.Name = "Label1"
        Me.MapSizeLabel.Size = New System.Drawing.Size(51, 13)
        Me.MapSizeLabel.TabIndex = 5
        Me.MapSizeLabel.Text = "Map Size"
        '
        'BasePositionYBox
        '
        Me.BasePositionYBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BasePositionYBox.Location = New System.Drawing.Point(184, 149)
        Me.BasePositionYBox.Name = "BasePositionY"
        Me.BasePositionYBox.Size = New System.Drawing.Size(70, 20)
        Me.BasePositionYBox.TabIndex = 22
        Me.BasePositionYBox.Text = "0.05"
        '
        'CellScaleBox
        '
        Me.CellScaleBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CellScaleBox.Location = New System.Drawing.Point(95, 71)
        Me.CellScaleBox.Name = "CellScale"
        Me.CellScaleBox.Size = New System.Drawing.Size(159, 20)
        Me.CellScaleBox.TabIndex = 7
        Me.CellScaleBox.Text = "128"
        Me.CellScaleBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EnvironmentLabel
        '
        Me.EnvironmentLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EnvironmentLabel.AutoSize = True
        Me.EnvironmentLabel.Location = New System.Drawing.Point(20, 204)
        Me.EnvironmentLabel.Name = "Label7"
        Me.EnvironmentLabel.Size = New System.Drawing.Size(69, 13)
        Me.EnvironmentLabel.TabIndex = 20
        Me.EnvironmentLabel.Text = "Height Scale"
        '
        'HeightScaleBox
        '
        Me.HeightScaleBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeightScaleBox.Location = New System.Drawing.Point(95, 97)
        Me.HeightScaleBox.Name = "HeightScale"
        Me.HeightScaleBox.Size = New System.Drawing.Size(159, 20)
        Me.HeightScaleBox.TabIndex = 8
        Me.HeightScaleBox.Text = "1500"
        Me.HeightScaleBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextureSetLabel
        '
        Me.TextureSetLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextureSetLabel.AutoSize = True
        Me.TextureSetLabel.Location = New System.Drawing.Point(27, 178)
        Me.TextureSetLabel.Name = "Label6"
        Me.TextureSetLabel.Size = New System.Drawing.Size(62, 13)
        Me.TextureSetLabel.TabIndex = 19
        Me.TextureSetLabel.Text = "View Radius"
        '
        'ViewRadiusBox
        '
        Me.ViewRadiusBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ViewRadiusBox.Location = New System.Drawing.Point(95, 123)
        Me.ViewRadiusBox.Name = "ViewRadius"
        Me.ViewRadiusBox.Size = New System.Drawing.Size(159, 20)
        Me.ViewRadiusBox.TabIndex = 9
        Me.ViewRadiusBox.Text = "500"
        Me.ViewRadiusBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BasePositionLabel
        '
        Me.BasePositionLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BasePositionLabel.AutoSize = True
        Me.BasePositionLabel.Location = New System.Drawing.Point(18, 152)
        Me.BasePositionLabel.Name = "Label5"
        Me.BasePositionLabel.Size = New System.Drawing.Size(71, 13)
        Me.BasePositionLabel.TabIndex = 18
        Me.BasePositionLabel.Text = "Base Position"
        '
        'BasePositionXBox
        '
        Me.BasePositionXBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BasePositionXBox.Location = New System.Drawing.Point(95, 149)
        Me.BasePositionXBox.Name = "BasePositionX"
        Me.BasePositionXBox.Size = New System.Drawing.Size(70, 20)
        Me.BasePositionXBox.TabIndex = 10
        Me.BasePositionXBox.Text = "0.05"
        Me.BasePositionXBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ViewRadiusLabel
        '
        Me.ViewRadiusLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ViewRadiusLabel.AutoSize = True
        Me.ViewRadiusLabel.Location = New System.Drawing.Point(23, 126)
        Me.ViewRadiusLabel.Name = "Label4"
        Me.ViewRadiusLabel.Size = New System.Drawing.Size(66, 13)
        Me.ViewRadiusLabel.TabIndex = 17
        Me.ViewRadiusLabel.Text = "TextureSet"
        '
        'TextureSetBox
        '
        Me.TextureSetBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextureSetBox.Location = New System.Drawing.Point(95, 175)
        Me.TextureSetBox.Name = "TextureSet"
        Me.TextureSetBox.Size = New System.Drawing.Size(159, 20)
        Me.TextureSetBox.TabIndex = 11
        Me.TextureSetBox.Text = "Default"
        Me.TextureSetBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'HeightScaleLabel
        '
        Me.HeightScaleLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeightScaleLabel.AutoSize = True
        Me.HeightScaleLabel.Location = New System.Drawing.Point(21, 100)
        Me.HeightScaleLabel.Name = "Label3"
        Me.HeightScaleLabel.Size = New System.Drawing.Size(68, 13)
        Me.HeightScaleLabel.TabIndex = 16
        Me.HeightScaleLabel.Text = "Environment"
        '
        'EnvironmentBox
        '
        Me.EnvironmentBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EnvironmentBox.Location = New System.Drawing.Point(95, 201)
        Me.EnvironmentBox.Name = "Environment"
        Me.EnvironmentBox.Size = New System.Drawing.Size(159, 20)
        Me.EnvironmentBox.TabIndex = 12
        Me.EnvironmentBox.Text = "Default"
        Me.EnvironmentBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CellScaleLabel
        '
        Me.CellScaleLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CellScaleLabel.AutoSize = True
        Me.CellScaleLabel.Location = New System.Drawing.Point(35, 74)
        Me.CellScaleLabel.Name = "Label2"
        Me.CellScaleLabel.Size = New System.Drawing.Size(54, 13)
        Me.CellScaleLabel.TabIndex = 15
        Me.CellScaleLabel.Text = "Cell Scale"
        '
        'NewMapForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 262)
        Me.Controls.Add(Me.GenerateButton)
        Me.Controls.Add(Me.OptionsGroup)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "NewMapForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NewMapForm"
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GenerateButton As System.Windows.Forms.Button
    Friend WithEvents OptionsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SizeSeparatorLabel As System.Windows.Forms.Label
    Friend WithEvents MapNameBox As System.Windows.Forms.TextBox
    Friend WithEvents BasePositionSeparatorLabel As System.Windows.Forms.Label
    Friend WithEvents MapNameLabel As System.Windows.Forms.Label
    Public WithEvents MapSizeY As System.Windows.Forms.TextBox
    Public WithEvents MapSizeX As System.Windows.Forms.TextBox
    Friend WithEvents MapSizeLabel As System.Windows.Forms.Label
    Friend WithEvents BasePositionYBox As System.Windows.Forms.TextBox
    Friend WithEvents CellScaleBox As System.Windows.Forms.TextBox
    Friend WithEvents EnvironmentLabel As System.Windows.Forms.Label
    Friend WithEvents HeightScaleBox As System.Windows.Forms.TextBox
    Friend WithEvents TextureSetLabel As System.Windows.Forms.Label
    Friend WithEvents ViewRadiusBox As System.Windows.Forms.TextBox
    Friend WithEvents BasePositionLabel As System.Windows.Forms.Label
    Friend WithEvents BasePositionXBox As System.Windows.Forms.TextBox
    Friend WithEvents ViewRadiusLabel As System.Windows.Forms.Label
    Friend WithEvents TextureSetBox As System.Windows.Forms.TextBox
    Friend WithEvents HeightScaleLabel As System.Windows.Forms.Label
    Friend WithEvents EnvironmentBox As System.Windows.Forms.TextBox
    Friend WithEvents CellScaleLabel As System.Windows.Forms.Label
End Class
