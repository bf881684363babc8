<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangeCoord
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
        Me.gblong = New System.Windows.Forms.GroupBox
        Me.nUDM1LongSegundo = New System.Windows.Forms.NumericUpDown
        Me.nUDM1LongMinuto = New System.Windows.Forms.NumericUpDown
        Me.nUDM1LongGrau = New System.Windows.Forms.NumericUpDown
        Me.lblMarklongDir = New System.Windows.Forms.Label
        Me.cmbLon1Dir = New System.Windows.Forms.ComboBox
        Me.lblMarkLongSegundo = New System.Windows.Forms.Label
        Me.lblMarkLongMin = New System.Windows.Forms.Label
        Me.lblMarkLongGrau = New System.Windows.Forms.Label
        Me.gbLat = New System.Windows.Forms.GroupBox
        Me.nUDM1LatSegundo = New System.Windows.Forms.NumericUpDown
        Me.nUDM1LatMinuto = New System.Windows.Forms.NumericUpDown
        Me.nUDM1LatGrau = New System.Windows.Forms.NumericUpDown
        Me.lblMarkLatDir = New System.Windows.Forms.Label
        Me.cmbLat1Dir = New System.Windows.Forms.ComboBox
        Me.lblMarkLatSegundo = New System.Windows.Forms.Label
        Me.lblMarkLatMin = New System.Windows.Forms.Label
        Me.lblMarkLatGrau = New System.Windows.Forms.Label
        Me.cmdOk = New System.Windows.Forms.Button
        Me.panUTM = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.nUDNorthing = New System.Windows.Forms.NumericUpDown
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.nUDZone = New System.Windows.Forms.NumericUpDown
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.nUDEasting = New System.Windows.Forms.NumericUpDown
        Me.panDMS = New System.Windows.Forms.Panel
        Me.gblong.SuspendLayout()
        CType(Me.nUDM1LongSegundo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nUDM1LongMinuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nUDM1LongGrau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbLat.SuspendLayout()
        CType(Me.nUDM1LatSegundo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nUDM1LatMinuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nUDM1LatGrau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panUTM.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nUDNorthing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nUDZone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nUDEasting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panDMS.SuspendLayout()
        Me.SuspendLayout()
        '
        'gblong
        '
        Me.gblong.Controls.Add(Me.nUDM1LongSegundo)
        Me.gblong.Controls.Add(Me.nUDM1LongMinuto)
        Me.gblong.Controls.Add(Me.nUDM1LongGrau)
        Me.gblong.Controls.Add(Me.lblMarklongDir)
        Me.gblong.Controls.Add(Me.cmbLon1Dir)
        Me.gblong.Controls.Add(Me.lblMarkLongSegundo)
        Me.gblong.Controls.Add(Me.lblMarkLongMin)
        Me.gblong.Controls.Add(Me.lblMarkLongGrau)
        Me.gblong.Location = New System.Drawing.Point(142, 3)
        Me.gblong.Name = "gblong"
        Me.gblong.Size = New System.Drawing.Size(136, 116)
        Me.gblong.TabIndex = 8
        Me.gblong.TabStop = False
        Me.gblong.Text = "Longitude"
        '
        'nUDM1LongSegundo
        '
        Me.nUDM1LongSegundo.DecimalPlaces = 3
        Me.nUDM1LongSegundo.Location = New System.Drawing.Point(57, 60)
        Me.nUDM1LongSegundo.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nUDM1LongSegundo.Name = "nUDM1LongSegundo"
        Me.nUDM1LongSegundo.Size = New System.Drawing.Size(60, 20)
        Me.nUDM1LongSegundo.TabIndex = 18
        '
        'nUDM1LongMinuto
        '
        Me.nUDM1LongMinuto.Location = New System.Drawing.Point(57, 37)
        Me.nUDM1LongMinuto.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nUDM1LongMinuto.Name = "nUDM1LongMinuto"
        Me.nUDM1LongMinuto.Size = New System.Drawing.Size(60, 20)
        Me.nUDM1LongMinuto.TabIndex = 17
        '
        'nUDM1LongGrau
        '
        Me.nUDM1LongGrau.Location = New System.Drawing.Point(57, 14)
        Me.nUDM1LongGrau.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nUDM1LongGrau.Name = "nUDM1LongGrau"
        Me.nUDM1LongGrau.Size = New System.Drawing.Size(60, 20)
        Me.nUDM1LongGrau.TabIndex = 16
        '
        'lblMarklongDir
        '
        Me.lblMarklongDir.AutoSize = True
        Me.lblMarklongDir.Location = New System.Drawing.Point(6, 88)
        Me.lblMarklongDir.Name = "lblMarklongDir"
        Me.lblMarklongDir.Size = New System.Drawing.Size(44, 13)
        Me.lblMarklongDir.TabIndex = 14
        Me.lblMarklongDir.Text = "Direção"
        '
        'cmbLon1Dir
        '
        Me.cmbLon1Dir.FormattingEnabled = True
        Me.cmbLon1Dir.Items.AddRange(New Object() {"E", "W"})
        Me.cmbLon1Dir.Location = New System.Drawing.Point(57, 84)
        Me.cmbLon1Dir.Name = "cmbLon1Dir"
        Me.cmbLon1Dir.Size = New System.Drawing.Size(60, 21)
        Me.cmbLon1Dir.TabIndex = 13
        '
        'lblMarkLongSegundo
        '
        Me.lblMarkLongSegundo.AutoSize = True
        Me.lblMarkLongSegundo.Location = New System.Drawing.Point(6, 60)
        Me.lblMarkLongSegundo.Name = "lblMarkLongSegundo"
        Me.lblMarkLongSegundo.Size = New System.Drawing.Size(50, 13)
        Me.lblMarkLongSegundo.TabIndex = 8
        Me.lblMarkLongSegundo.Text = "Segundo"
        '
        'lblMarkLongMin
        '
        Me.lblMarkLongMin.AutoSize = True
        Me.lblMarkLongMin.Location = New System.Drawing.Point(6, 38)
        Me.lblMarkLongMin.Name = "lblMarkLongMin"
        Me.lblMarkLongMin.Size = New System.Drawing.Size(39, 13)
        Me.lblMarkLongMin.TabIndex = 7
        Me.lblMarkLongMin.Text = "Minuto"
        '
        'lblMarkLongGrau
        '
        Me.lblMarkLongGrau.AutoSize = True
        Me.lblMarkLongGrau.Location = New System.Drawing.Point(6, 19)
        Me.lblMarkLongGrau.Name = "lblMarkLongGrau"
        Me.lblMarkLongGrau.Size = New System.Drawing.Size(30, 13)
        Me.lblMarkLongGrau.TabIndex = 6
        Me.lblMarkLongGrau.Text = "Grau"
        '
        'gbLat
        '
        Me.gbLat.Controls.Add(Me.nUDM1LatSegundo)
        Me.gbLat.Controls.Add(Me.nUDM1LatMinuto)
        Me.gbLat.Controls.Add(Me.nUDM1LatGrau)
        Me.gbLat.Controls.Add(Me.lblMarkLatDir)
        Me.gbLat.Controls.Add(Me.cmbLat1Dir)
        Me.gbLat.Controls.Add(Me.lblMarkLatSegundo)
        Me.gbLat.Controls.Add(Me.lblMarkLatMin)
        Me.gbLat.Controls.Add(Me.lblMarkLatGrau)
        Me.gbLat.Location = New System.Drawing.Point(3, 5)
        Me.gbLat.Name = "gbLat"
        Me.gbLat.Size = New System.Drawing.Size(136, 116)
        Me.gbLat.TabIndex = 7
        Me.gbLat.TabStop = False
        Me.gbLat.Text = "Latitude"
        '
        'nUDM1LatSegundo
        '
        Me.nUDM1LatSegundo.DecimalPlaces = 3
        Me.nUDM1LatSegundo.Location = New System.Drawing.Point(57, 63)
        Me.nUDM1LatSegundo.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nUDM1LatSegundo.Name = "nUDM1LatSegundo"
        Me.nUDM1LatSegundo.Size = New System.Drawing.Size(60, 20)
        Me.nUDM1LatSegundo.TabIndex = 15
        '
        'nUDM1LatMinuto
        '
        Me.nUDM1LatMinuto.Location = New System.Drawing.Point(57, 40)
        Me.nUDM1LatMinuto.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nUDM1LatMinuto.Name = "nUDM1LatMinuto"
        Me.nUDM1LatMinuto.Size = New System.Drawing.Size(60, 20)
        Me.nUDM1LatMinuto.TabIndex = 14
        '
        'nUDM1LatGrau
        '
        Me.nUDM1LatGrau.Location = New System.Drawing.Point(57, 14)
        Me.nUDM1LatGrau.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nUDM1LatGrau.Name = "nUDM1LatGrau"
        Me.nUDM1LatGrau.Size = New System.Drawing.Size(60, 20)
        Me.nUDM1LatGrau.TabIndex = 13
        '
        'lblMarkLatDir
        '
        Me.lblMarkLatDir.AutoSize = True
        Me.lblMarkLatDir.Location = New System.Drawing.Point(6, 89)
        Me.lblMarkLatDir.Name = "lblMarkLatDir"
        Me.lblMarkLatDir.Size = New System.Drawing.Size(44, 13)
        Me.lblMarkLatDir.TabIndex = 12
        Me.lblMarkLatDir.Text = "Direção"
        '
        'cmbLat1Dir
        '
        Me.cmbLat1Dir.FormattingEnabled = True
        Me.cmbLat1Dir.Items.AddRange(New Object() {"N", "S"})
        Me.cmbLat1Dir.Location = New System.Drawing.Point(57, 85)
        Me.cmbLat1Dir.Name = "cmbLat1Dir"
        Me.cmbLat1Dir.Size = New System.Drawing.Size(60, 21)
        Me.cmbLat1Dir.TabIndex = 11
        '
        'lblMarkLatSegundo
        '
        Me.lblMarkLatSegundo.AutoSize = True
        Me.lblMarkLatSegundo.Location = New System.Drawing.Point(6, 60)
        Me.lblMarkLatSegundo.Name = "lblMarkLatSegundo"
        Me.lblMarkLatSegundo.Size = New System.Drawing.Size(50, 13)
        Me.lblMarkLatSegundo.TabIndex = 8
        Me.lblMarkLatSegundo.Text = "Segundo"
        '
        'lblMarkLatMin
        '
        Me.lblMarkLatMin.AutoSize = True
        Me.lblMarkLatMin.Location = New System.Drawing.Point(6, 38)
        Me.lblMarkLatMin.Name = "lblMarkLatMin"
        Me.lblMarkLatMin.Size = New System.Drawing.Size(39, 13)
        Me.lblMarkLatMin.TabIndex = 7
        Me.lblMarkLatMin.Text = "Minuto"
        '
        'lblMarkLatGrau
        '
        Me.lblMarkLatGrau.AutoSize = True
        Me.lblMarkLatGrau.Location = New System.Drawing.Point(6, 19)
        Me.lblMarkLatGrau.Name = "lblMarkLatGrau"
        Me.lblMarkLatGrau.Size = New System.Drawing.Size(30, 13)
        Me.lblMarkLatGrau.TabIndex = 6
        Me.lblMarkLatGrau.Text = "Grau"
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(206, 133)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(75, 23)
        Me.cmdOk.TabIndex = 9
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'panUTM
        '
        Me.panUTM.Controls.Add(Me.GroupBox2)
        Me.panUTM.Controls.Add(Me.GroupBox3)
        Me.panUTM.Controls.Add(Me.GroupBox1)
        Me.panUTM.Location = New System.Drawing.Point(2, 162)
        Me.panUTM.Name = "panUTM"
        Me.panUTM.Size = New System.Drawing.Size(285, 86)
        Me.panUTM.TabIndex = 10
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.nUDNorthing)
        Me.GroupBox2.Location = New System.Drawing.Point(104, 10)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(100, 68)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Northing"
        '
        'nUDNorthing
        '
        Me.nUDNorthing.DecimalPlaces = 2
        Me.nUDNorthing.Location = New System.Drawing.Point(6, 24)
        Me.nUDNorthing.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nUDNorthing.Name = "nUDNorthing"
        Me.nUDNorthing.Size = New System.Drawing.Size(90, 20)
        Me.nUDNorthing.TabIndex = 18
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.nUDZone)
        Me.GroupBox3.Location = New System.Drawing.Point(207, 10)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(72, 68)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Zona"
        '
        'nUDZone
        '
        Me.nUDZone.Location = New System.Drawing.Point(6, 24)
        Me.nUDZone.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nUDZone.Name = "nUDZone"
        Me.nUDZone.Size = New System.Drawing.Size(60, 20)
        Me.nUDZone.TabIndex = 14
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.nUDEasting)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(99, 68)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Easting"
        '
        'nUDEasting
        '
        Me.nUDEasting.DecimalPlaces = 2
        Me.nUDEasting.Location = New System.Drawing.Point(6, 24)
        Me.nUDEasting.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nUDEasting.Name = "nUDEasting"
        Me.nUDEasting.Size = New System.Drawing.Size(85, 20)
        Me.nUDEasting.TabIndex = 17
        '
        'panDMS
        '
        Me.panDMS.Controls.Add(Me.gbLat)
        Me.panDMS.Controls.Add(Me.gblong)
        Me.panDMS.Location = New System.Drawing.Point(2, 6)
        Me.panDMS.Name = "panDMS"
        Me.panDMS.Size = New System.Drawing.Size(279, 121)
        Me.panDMS.TabIndex = 11
        '
        'frmChangeCoord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(289, 161)
        Me.Controls.Add(Me.panDMS)
        Me.Controls.Add(Me.panUTM)
        Me.Controls.Add(Me.cmdOk)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmChangeCoord"
        Me.Text = "Coordenadas"
        Me.gblong.ResumeLayout(False)
        Me.gblong.PerformLayout()
        CType(Me.nUDM1LongSegundo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nUDM1LongMinuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nUDM1LongGrau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbLat.ResumeLayout(False)
        Me.gbLat.PerformLayout()
        CType(Me.nUDM1LatSegundo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nUDM1LatMinuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nUDM1LatGrau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panUTM.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.nUDNorthing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.nUDZone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.nUDEasting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panDMS.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gblong As System.Windows.Forms.GroupBox
    Friend WithEvents nUDM1LongSegundo As System.Windows.Forms.NumericUpDown
    Friend WithEvents nUDM1LongMinuto As System.Windows.Forms.NumericUpDown
    Friend WithEvents nUDM1LongGrau As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMarklongDir As System.Windows.Forms.Label
    Friend WithEvents cmbLon1Dir As System.Windows.Forms.ComboBox
    Friend WithEvents lblMarkLongSegundo As System.Windows.Forms.Label
    Friend WithEvents lblMarkLongMin As System.Windows.Forms.Label
    Friend WithEvents lblMarkLongGrau As System.Windows.Forms.Label
    Friend WithEvents gbLat As System.Windows.Forms.GroupBox
    Friend WithEvents nUDM1LatSegundo As System.Windows.Forms.NumericUpDown
    Friend WithEvents nUDM1LatMinuto As System.Windows.Forms.NumericUpDown
    Friend WithEvents nUDM1LatGrau As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMarkLatDir As System.Windows.Forms.Label
    Friend WithEvents cmbLat1Dir As System.Windows.Forms.ComboBox
    Friend WithEvents lblMarkLatSegundo As System.Windows.Forms.Label
    Friend WithEvents lblMarkLatMin As System.Windows.Forms.Label
    Friend WithEvents lblMarkLatGrau As System.Windows.Forms.Label
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents panUTM As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents panDMS As System.Windows.Forms.Panel
    Friend WithEvents nUDZone As System.Windows.Forms.NumericUpDown
    Friend WithEvents nUDNorthing As System.Windows.Forms.NumericUpDown
    Friend WithEvents nUDEasting As System.Windows.Forms.NumericUpDown
End Class
