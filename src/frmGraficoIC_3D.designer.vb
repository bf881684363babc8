<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGraficoIC_3D
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim NChartCommander1 As Nevron.Chart.WinForm.NChartCommander = New Nevron.Chart.WinForm.NChartCommander
        Dim NChartToolbarCommandBuilder1 As Nevron.Chart.WinForm.NChartToolbarCommandBuilder = New Nevron.Chart.WinForm.NChartToolbarCommandBuilder
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraficoIC_3D))
        Me.Chartcontrol = New Nevron.Chart.WinForm.NChartControl
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblz = New System.Windows.Forms.Label
        Me.lblZone = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblNorth = New System.Windows.Forms.Label
        Me.lblEast = New System.Windows.Forms.Label
        Me.cmdCalcArea = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblLat = New System.Windows.Forms.Label
        Me.lblLong = New System.Windows.Forms.Label
        Me.gbFlatMode = New System.Windows.Forms.GroupBox
        Me.lblCustomValue = New System.Windows.Forms.Label
        Me.CustomValueScroll = New System.Windows.Forms.HScrollBar
        Me.positionModeCombo = New System.Windows.Forms.ComboBox
        Me.lblPositionMode = New System.Windows.Forms.Label
        Me.DrawFlatCheck = New System.Windows.Forms.CheckBox
        Me.gbPalette = New System.Windows.Forms.GroupBox
        Me.SmoothPaletteCheck = New System.Windows.Forms.CheckBox
        Me.gbSurfaceFrame = New System.Windows.Forms.GroupBox
        Me.frameColorModeCombo = New System.Windows.Forms.ComboBox
        Me.lblFrameColorMode = New System.Windows.Forms.Label
        Me.frameModeCombo = New System.Windows.Forms.ComboBox
        Me.lblFrameMode = New System.Windows.Forms.Label
        Me.gbSurfaceFilling = New System.Windows.Forms.GroupBox
        Me.smoothShadingCheck = New System.Windows.Forms.CheckBox
        Me.fillModeCombo = New System.Windows.Forms.ComboBox
        Me.lblFillMode = New System.Windows.Forms.Label
        Me.NChartCommandBarsManager1 = New Nevron.Chart.WinForm.NChartCommandBarsManager
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbFlatMode.SuspendLayout()
        Me.gbPalette.SuspendLayout()
        Me.gbSurfaceFrame.SuspendLayout()
        Me.gbSurfaceFilling.SuspendLayout()
        CType(Me.NChartCommandBarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chartcontrol
        '
        Me.Chartcontrol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Chartcontrol.AutoRefresh = False
        Me.Chartcontrol.BackColor = System.Drawing.SystemColors.Control
        Me.Chartcontrol.InputKeys = New System.Windows.Forms.Keys(-1) {}
        Me.Chartcontrol.Location = New System.Drawing.Point(3, 57)
        Me.Chartcontrol.Name = "Chartcontrol"
        Me.Chartcontrol.Size = New System.Drawing.Size(705, 495)
        Me.Chartcontrol.State = CType(resources.GetObject("Chartcontrol.State"), Nevron.Chart.WinForm.NState)
        Me.Chartcontrol.TabIndex = 0
        Me.Chartcontrol.Text = "NChartControl1"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Chartcontrol)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox3)
        Me.SplitContainer1.Panel2.Controls.Add(Me.cmdCalcArea)
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.gbFlatMode)
        Me.SplitContainer1.Panel2.Controls.Add(Me.gbPalette)
        Me.SplitContainer1.Panel2.Controls.Add(Me.gbSurfaceFrame)
        Me.SplitContainer1.Panel2.Controls.Add(Me.gbSurfaceFilling)
        Me.SplitContainer1.Size = New System.Drawing.Size(908, 569)
        Me.SplitContainer1.SplitterDistance = 715
        Me.SplitContainer1.TabIndex = 5
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblz)
        Me.GroupBox3.Controls.Add(Me.lblZone)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.lblNorth)
        Me.GroupBox3.Controls.Add(Me.lblEast)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 456)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(165, 73)
        Me.GroupBox3.TabIndex = 12
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Coordenadas UTM"
        '
        'lblz
        '
        Me.lblz.AutoSize = True
        Me.lblz.Location = New System.Drawing.Point(4, 54)
        Me.lblz.Name = "lblz"
        Me.lblz.Size = New System.Drawing.Size(35, 13)
        Me.lblz.TabIndex = 9
        Me.lblz.Text = "Zone:"
        '
        'lblZone
        '
        Me.lblZone.AutoSize = True
        Me.lblZone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZone.Location = New System.Drawing.Point(38, 54)
        Me.lblZone.Name = "lblZone"
        Me.lblZone.Size = New System.Drawing.Size(36, 13)
        Me.lblZone.TabIndex = 8
        Me.lblZone.Text = "Zone"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "East:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(30, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Nort:"
        '
        'lblNorth
        '
        Me.lblNorth.AutoSize = True
        Me.lblNorth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNorth.Location = New System.Drawing.Point(33, 18)
        Me.lblNorth.Name = "lblNorth"
        Me.lblNorth.Size = New System.Drawing.Size(55, 13)
        Me.lblNorth.TabIndex = 4
        Me.lblNorth.Text = "Northing"
        '
        'lblEast
        '
        Me.lblEast.AutoSize = True
        Me.lblEast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEast.Location = New System.Drawing.Point(33, 35)
        Me.lblEast.Name = "lblEast"
        Me.lblEast.Size = New System.Drawing.Size(49, 13)
        Me.lblEast.TabIndex = 5
        Me.lblEast.Text = "Easting"
        '
        'cmdCalcArea
        '
        Me.cmdCalcArea.Location = New System.Drawing.Point(9, 535)
        Me.cmdCalcArea.Name = "cmdCalcArea"
        Me.cmdCalcArea.Size = New System.Drawing.Size(166, 25)
        Me.cmdCalcArea.TabIndex = 5
        Me.cmdCalcArea.Text = "Calcular Área"
        Me.cmdCalcArea.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.lblLat)
        Me.GroupBox2.Controls.Add(Me.lblLong)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 398)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(165, 52)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Coordenadas DMS"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Long:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(4, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Lat:"
        '
        'lblLat
        '
        Me.lblLat.AutoSize = True
        Me.lblLat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLat.Location = New System.Drawing.Point(33, 16)
        Me.lblLat.Name = "lblLat"
        Me.lblLat.Size = New System.Drawing.Size(53, 13)
        Me.lblLat.TabIndex = 4
        Me.lblLat.Text = "Latitude"
        '
        'lblLong
        '
        Me.lblLong.AutoSize = True
        Me.lblLong.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLong.Location = New System.Drawing.Point(35, 33)
        Me.lblLong.Name = "lblLong"
        Me.lblLong.Size = New System.Drawing.Size(63, 13)
        Me.lblLong.TabIndex = 5
        Me.lblLong.Text = "Longitude"
        '
        'gbFlatMode
        '
        Me.gbFlatMode.Controls.Add(Me.lblCustomValue)
        Me.gbFlatMode.Controls.Add(Me.CustomValueScroll)
        Me.gbFlatMode.Controls.Add(Me.positionModeCombo)
        Me.gbFlatMode.Controls.Add(Me.lblPositionMode)
        Me.gbFlatMode.Controls.Add(Me.DrawFlatCheck)
        Me.gbFlatMode.Location = New System.Drawing.Point(10, 283)
        Me.gbFlatMode.Name = "gbFlatMode"
        Me.gbFlatMode.Size = New System.Drawing.Size(165, 112)
        Me.gbFlatMode.TabIndex = 9
        Me.gbFlatMode.TabStop = False
        Me.gbFlatMode.Text = "Flat Mode"
        '
        'lblCustomValue
        '
        Me.lblCustomValue.AutoSize = True
        Me.lblCustomValue.Location = New System.Drawing.Point(9, 71)
        Me.lblCustomValue.Name = "lblCustomValue"
        Me.lblCustomValue.Size = New System.Drawing.Size(75, 13)
        Me.lblCustomValue.TabIndex = 5
        Me.lblCustomValue.Text = "Custom Value:"
        '
        'CustomValueScroll
        '
        Me.CustomValueScroll.Location = New System.Drawing.Point(12, 86)
        Me.CustomValueScroll.Maximum = 20
        Me.CustomValueScroll.Name = "CustomValueScroll"
        Me.CustomValueScroll.Size = New System.Drawing.Size(118, 19)
        Me.CustomValueScroll.TabIndex = 4
        '
        'positionModeCombo
        '
        Me.positionModeCombo.FormattingEnabled = True
        Me.positionModeCombo.Items.AddRange(New Object() {"Axis Begin", "Axis End", "Custom Value"})
        Me.positionModeCombo.Location = New System.Drawing.Point(12, 47)
        Me.positionModeCombo.Name = "positionModeCombo"
        Me.positionModeCombo.Size = New System.Drawing.Size(118, 21)
        Me.positionModeCombo.TabIndex = 3
        '
        'lblPositionMode
        '
        Me.lblPositionMode.AutoSize = True
        Me.lblPositionMode.Location = New System.Drawing.Point(9, 32)
        Me.lblPositionMode.Name = "lblPositionMode"
        Me.lblPositionMode.Size = New System.Drawing.Size(77, 13)
        Me.lblPositionMode.TabIndex = 2
        Me.lblPositionMode.Text = "Position Mode:"
        '
        'DrawFlatCheck
        '
        Me.DrawFlatCheck.AutoSize = True
        Me.DrawFlatCheck.Location = New System.Drawing.Point(12, 14)
        Me.DrawFlatCheck.Name = "DrawFlatCheck"
        Me.DrawFlatCheck.Size = New System.Drawing.Size(71, 17)
        Me.DrawFlatCheck.TabIndex = 0
        Me.DrawFlatCheck.Text = "Draw Flat"
        Me.DrawFlatCheck.UseVisualStyleBackColor = True
        '
        'gbPalette
        '
        Me.gbPalette.Controls.Add(Me.SmoothPaletteCheck)
        Me.gbPalette.Location = New System.Drawing.Point(10, 244)
        Me.gbPalette.Name = "gbPalette"
        Me.gbPalette.Size = New System.Drawing.Size(165, 36)
        Me.gbPalette.TabIndex = 8
        Me.gbPalette.TabStop = False
        Me.gbPalette.Text = "Palette"
        '
        'SmoothPaletteCheck
        '
        Me.SmoothPaletteCheck.AutoSize = True
        Me.SmoothPaletteCheck.Location = New System.Drawing.Point(12, 16)
        Me.SmoothPaletteCheck.Name = "SmoothPaletteCheck"
        Me.SmoothPaletteCheck.Size = New System.Drawing.Size(98, 17)
        Me.SmoothPaletteCheck.TabIndex = 0
        Me.SmoothPaletteCheck.Text = "Smooth Palette"
        Me.SmoothPaletteCheck.UseVisualStyleBackColor = True
        '
        'gbSurfaceFrame
        '
        Me.gbSurfaceFrame.Controls.Add(Me.frameColorModeCombo)
        Me.gbSurfaceFrame.Controls.Add(Me.lblFrameColorMode)
        Me.gbSurfaceFrame.Controls.Add(Me.frameModeCombo)
        Me.gbSurfaceFrame.Controls.Add(Me.lblFrameMode)
        Me.gbSurfaceFrame.Location = New System.Drawing.Point(10, 145)
        Me.gbSurfaceFrame.Name = "gbSurfaceFrame"
        Me.gbSurfaceFrame.Size = New System.Drawing.Size(165, 99)
        Me.gbSurfaceFrame.TabIndex = 7
        Me.gbSurfaceFrame.TabStop = False
        Me.gbSurfaceFrame.Text = "Surface Frame"
        '
        'frameColorModeCombo
        '
        Me.frameColorModeCombo.FormattingEnabled = True
        Me.frameColorModeCombo.Items.AddRange(New Object() {"None", "Uniform", "Zone"})
        Me.frameColorModeCombo.Location = New System.Drawing.Point(9, 72)
        Me.frameColorModeCombo.Name = "frameColorModeCombo"
        Me.frameColorModeCombo.Size = New System.Drawing.Size(118, 21)
        Me.frameColorModeCombo.TabIndex = 5
        '
        'lblFrameColorMode
        '
        Me.lblFrameColorMode.AutoSize = True
        Me.lblFrameColorMode.Location = New System.Drawing.Point(6, 56)
        Me.lblFrameColorMode.Name = "lblFrameColorMode"
        Me.lblFrameColorMode.Size = New System.Drawing.Size(96, 13)
        Me.lblFrameColorMode.TabIndex = 4
        Me.lblFrameColorMode.Text = "Frame Color Mode:"
        '
        'frameModeCombo
        '
        Me.frameModeCombo.FormattingEnabled = True
        Me.frameModeCombo.Items.AddRange(New Object() {"None", "Mesh", "Contour", "Mesh-Contour", "Dots"})
        Me.frameModeCombo.Location = New System.Drawing.Point(9, 32)
        Me.frameModeCombo.Name = "frameModeCombo"
        Me.frameModeCombo.Size = New System.Drawing.Size(118, 21)
        Me.frameModeCombo.TabIndex = 3
        '
        'lblFrameMode
        '
        Me.lblFrameMode.AutoSize = True
        Me.lblFrameMode.Location = New System.Drawing.Point(6, 16)
        Me.lblFrameMode.Name = "lblFrameMode"
        Me.lblFrameMode.Size = New System.Drawing.Size(69, 13)
        Me.lblFrameMode.TabIndex = 2
        Me.lblFrameMode.Text = "Frame Mode:"
        '
        'gbSurfaceFilling
        '
        Me.gbSurfaceFilling.Controls.Add(Me.smoothShadingCheck)
        Me.gbSurfaceFilling.Controls.Add(Me.fillModeCombo)
        Me.gbSurfaceFilling.Controls.Add(Me.lblFillMode)
        Me.gbSurfaceFilling.Location = New System.Drawing.Point(10, 55)
        Me.gbSurfaceFilling.Name = "gbSurfaceFilling"
        Me.gbSurfaceFilling.Size = New System.Drawing.Size(165, 85)
        Me.gbSurfaceFilling.TabIndex = 6
        Me.gbSurfaceFilling.TabStop = False
        Me.gbSurfaceFilling.Text = "Surface Filling"
        '
        'smoothShadingCheck
        '
        Me.smoothShadingCheck.AutoSize = True
        Me.smoothShadingCheck.Location = New System.Drawing.Point(6, 62)
        Me.smoothShadingCheck.Name = "smoothShadingCheck"
        Me.smoothShadingCheck.Size = New System.Drawing.Size(98, 17)
        Me.smoothShadingCheck.TabIndex = 2
        Me.smoothShadingCheck.Text = "Smoth Shading"
        Me.smoothShadingCheck.UseVisualStyleBackColor = True
        '
        'fillModeCombo
        '
        Me.fillModeCombo.FormattingEnabled = True
        Me.fillModeCombo.Items.AddRange(New Object() {"None", "Uniform", "Zone"})
        Me.fillModeCombo.Location = New System.Drawing.Point(6, 35)
        Me.fillModeCombo.Name = "fillModeCombo"
        Me.fillModeCombo.Size = New System.Drawing.Size(118, 21)
        Me.fillModeCombo.TabIndex = 1
        '
        'lblFillMode
        '
        Me.lblFillMode.AutoSize = True
        Me.lblFillMode.Location = New System.Drawing.Point(3, 16)
        Me.lblFillMode.Name = "lblFillMode"
        Me.lblFillMode.Size = New System.Drawing.Size(52, 13)
        Me.lblFillMode.TabIndex = 0
        Me.lblFillMode.Text = "Fill Mode:"
        '
        'NChartCommandBarsManager1
        '
        Me.NChartCommandBarsManager1.AutoRefresh = True
        Me.NChartCommandBarsManager1.ChartControl = Me.Chartcontrol
        NChartCommander1.ChartControl = Me.Chartcontrol
        NChartCommander1.ChartSizeStep = 5.0!
        NChartCommander1.ElevationStep = 10.0!
        NChartCommander1.HorizontalMoveStep = CType(resources.GetObject("NChartCommander1.HorizontalMoveStep"), Nevron.GraphicsCore.NLength)
        NChartCommander1.OffsetStep = 5.0!
        NChartCommander1.RotationStep = 10.0!
        NChartCommander1.VerticalMoveStep = CType(resources.GetObject("NChartCommander1.VerticalMoveStep"), Nevron.GraphicsCore.NLength)
        NChartCommander1.ZoomStep = 5.0!
        Me.NChartCommandBarsManager1.Commander = NChartCommander1
        Me.NChartCommandBarsManager1.ParentControl = Me
        Me.NChartCommandBarsManager1.RefreshInterval = 300
        Me.NChartCommandBarsManager1.ToolbarsBuilder = NChartToolbarCommandBuilder1
        '
        'frmGraficoIC_3D
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(908, 569)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmGraficoIC_3D"
        Me.Text = "Gráfico Espacialização do IC 3D"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbFlatMode.ResumeLayout(False)
        Me.gbFlatMode.PerformLayout()
        Me.gbPalette.ResumeLayout(False)
        Me.gbPalette.PerformLayout()
        Me.gbSurfaceFrame.ResumeLayout(False)
        Me.gbSurfaceFrame.PerformLayout()
        Me.gbSurfaceFilling.ResumeLayout(False)
        Me.gbSurfaceFilling.PerformLayout()
        CType(Me.NChartCommandBarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents cmdCalcArea As System.Windows.Forms.Button
    Friend WithEvents gbFlatMode As System.Windows.Forms.GroupBox
    Friend WithEvents lblCustomValue As System.Windows.Forms.Label
    Friend WithEvents CustomValueScroll As System.Windows.Forms.HScrollBar
    Friend WithEvents positionModeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents lblPositionMode As System.Windows.Forms.Label
    Friend WithEvents DrawFlatCheck As System.Windows.Forms.CheckBox
    Friend WithEvents gbPalette As System.Windows.Forms.GroupBox
    Friend WithEvents SmoothPaletteCheck As System.Windows.Forms.CheckBox
    Friend WithEvents gbSurfaceFrame As System.Windows.Forms.GroupBox
    Friend WithEvents frameColorModeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents lblFrameColorMode As System.Windows.Forms.Label
    Friend WithEvents frameModeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents lblFrameMode As System.Windows.Forms.Label
    Friend WithEvents gbSurfaceFilling As System.Windows.Forms.GroupBox
    Friend WithEvents smoothShadingCheck As System.Windows.Forms.CheckBox
    Friend WithEvents fillModeCombo As System.Windows.Forms.ComboBox
    Friend WithEvents lblFillMode As System.Windows.Forms.Label
    Friend WithEvents lblLong As System.Windows.Forms.Label
    Friend WithEvents lblLat As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblNorth As System.Windows.Forms.Label
    Friend WithEvents lblEast As System.Windows.Forms.Label
    Friend WithEvents lblz As System.Windows.Forms.Label
    Friend WithEvents lblZone As System.Windows.Forms.Label
    Friend WithEvents Chartcontrol As Nevron.Chart.WinForm.NChartControl
    Friend WithEvents NChartCommandBarsManager1 As Nevron.Chart.WinForm.NChartCommandBarsManager
End Class
