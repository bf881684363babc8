<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOnline
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdEraseMemory = New System.Windows.Forms.Button
        Me.cmdUpl = New System.Windows.Forms.Button
        Me.cmdProcurar = New System.Windows.Forms.Button
        Me.cmdParar = New System.Windows.Forms.Button
        Me.cmdSair = New System.Windows.Forms.Button
        Me.gbSettPorta = New System.Windows.Forms.GroupBox
        Me.lblIdEqui = New System.Windows.Forms.Label
        Me.lblPortaE = New System.Windows.Forms.Label
        Me.lblPorta = New System.Windows.Forms.Label
        Me.lblIPAddress = New System.Windows.Forms.Label
        Me.lblIP = New System.Windows.Forms.Label
        Me.cmbParity = New System.Windows.Forms.ComboBox
        Me.cmbBaudRate = New System.Windows.Forms.ComboBox
        Me.cmbPort = New System.Windows.Forms.ComboBox
        Me.lblParity = New System.Windows.Forms.Label
        Me.lblBaudRate = New System.Windows.Forms.Label
        Me.lblPortNumber = New System.Windows.Forms.Label
        Me.dgViewScan = New System.Windows.Forms.DataGridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblInformation = New System.Windows.Forms.Label
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TipoEquip = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Fabricante = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FirmwareVersion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NumSerie = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Configuration = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataHora = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Tot_Ensaio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.gbSettPorta.SuspendLayout()
        CType(Me.dgViewScan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdEraseMemory
        '
        Me.cmdEraseMemory.Location = New System.Drawing.Point(425, 97)
        Me.cmdEraseMemory.Name = "cmdEraseMemory"
        Me.cmdEraseMemory.Size = New System.Drawing.Size(95, 29)
        Me.cmdEraseMemory.TabIndex = 0
        Me.cmdEraseMemory.Text = "Apagar Memória"
        Me.cmdEraseMemory.UseVisualStyleBackColor = True
        '
        'cmdUpl
        '
        Me.cmdUpl.Location = New System.Drawing.Point(324, 49)
        Me.cmdUpl.Name = "cmdUpl"
        Me.cmdUpl.Size = New System.Drawing.Size(95, 29)
        Me.cmdUpl.TabIndex = 1
        Me.cmdUpl.Text = "Upload"
        Me.cmdUpl.UseVisualStyleBackColor = True
        '
        'cmdProcurar
        '
        Me.cmdProcurar.Location = New System.Drawing.Point(324, 5)
        Me.cmdProcurar.Name = "cmdProcurar"
        Me.cmdProcurar.Size = New System.Drawing.Size(95, 29)
        Me.cmdProcurar.TabIndex = 2
        Me.cmdProcurar.Text = "Procurar"
        Me.cmdProcurar.UseVisualStyleBackColor = True
        '
        'cmdParar
        '
        Me.cmdParar.Location = New System.Drawing.Point(425, 5)
        Me.cmdParar.Name = "cmdParar"
        Me.cmdParar.Size = New System.Drawing.Size(95, 29)
        Me.cmdParar.TabIndex = 3
        Me.cmdParar.Text = "Parar"
        Me.cmdParar.UseVisualStyleBackColor = True
        '
        'cmdSair
        '
        Me.cmdSair.Location = New System.Drawing.Point(324, 97)
        Me.cmdSair.Name = "cmdSair"
        Me.cmdSair.Size = New System.Drawing.Size(95, 29)
        Me.cmdSair.TabIndex = 4
        Me.cmdSair.Text = "Sair"
        Me.cmdSair.UseVisualStyleBackColor = True
        '
        'gbSettPorta
        '
        Me.gbSettPorta.Controls.Add(Me.lblIdEqui)
        Me.gbSettPorta.Controls.Add(Me.lblPortaE)
        Me.gbSettPorta.Controls.Add(Me.lblPorta)
        Me.gbSettPorta.Controls.Add(Me.lblIPAddress)
        Me.gbSettPorta.Controls.Add(Me.lblIP)
        Me.gbSettPorta.Controls.Add(Me.cmbParity)
        Me.gbSettPorta.Controls.Add(Me.cmbBaudRate)
        Me.gbSettPorta.Controls.Add(Me.cmbPort)
        Me.gbSettPorta.Controls.Add(Me.lblParity)
        Me.gbSettPorta.Controls.Add(Me.lblBaudRate)
        Me.gbSettPorta.Controls.Add(Me.lblPortNumber)
        Me.gbSettPorta.Location = New System.Drawing.Point(9, 5)
        Me.gbSettPorta.Name = "gbSettPorta"
        Me.gbSettPorta.Size = New System.Drawing.Size(159, 121)
        Me.gbSettPorta.TabIndex = 7
        Me.gbSettPorta.TabStop = False
        '
        'lblIdEqui
        '
        Me.lblIdEqui.AutoSize = True
        Me.lblIdEqui.Location = New System.Drawing.Point(6, 16)
        Me.lblIdEqui.Name = "lblIdEqui"
        Me.lblIdEqui.Size = New System.Drawing.Size(95, 13)
        Me.lblIdEqui.TabIndex = 19
        Me.lblIdEqui.Text = "ID Equipamento: 1"
        '
        'lblPortaE
        '
        Me.lblPortaE.Location = New System.Drawing.Point(53, 84)
        Me.lblPortaE.Name = "lblPortaE"
        Me.lblPortaE.Size = New System.Drawing.Size(83, 17)
        Me.lblPortaE.TabIndex = 18
        '
        'lblPorta
        '
        Me.lblPorta.AutoSize = True
        Me.lblPorta.Location = New System.Drawing.Point(12, 85)
        Me.lblPorta.Name = "lblPorta"
        Me.lblPorta.Size = New System.Drawing.Size(35, 13)
        Me.lblPorta.TabIndex = 17
        Me.lblPorta.Text = "Porta:"
        '
        'lblIPAddress
        '
        Me.lblIPAddress.Location = New System.Drawing.Point(53, 56)
        Me.lblIPAddress.Name = "lblIPAddress"
        Me.lblIPAddress.Size = New System.Drawing.Size(91, 13)
        Me.lblIPAddress.TabIndex = 16
        '
        'lblIP
        '
        Me.lblIP.AutoSize = True
        Me.lblIP.Location = New System.Drawing.Point(12, 56)
        Me.lblIP.Name = "lblIP"
        Me.lblIP.Size = New System.Drawing.Size(20, 13)
        Me.lblIP.TabIndex = 15
        Me.lblIP.Text = "IP:"
        '
        'cmbParity
        '
        Me.cmbParity.FormattingEnabled = True
        Me.cmbParity.Location = New System.Drawing.Point(77, 95)
        Me.cmbParity.Name = "cmbParity"
        Me.cmbParity.Size = New System.Drawing.Size(75, 21)
        Me.cmbParity.TabIndex = 14
        '
        'cmbBaudRate
        '
        Me.cmbBaudRate.FormattingEnabled = True
        Me.cmbBaudRate.Location = New System.Drawing.Point(77, 68)
        Me.cmbBaudRate.Name = "cmbBaudRate"
        Me.cmbBaudRate.Size = New System.Drawing.Size(75, 21)
        Me.cmbBaudRate.TabIndex = 13
        '
        'cmbPort
        '
        Me.cmbPort.FormattingEnabled = True
        Me.cmbPort.Location = New System.Drawing.Point(77, 41)
        Me.cmbPort.Name = "cmbPort"
        Me.cmbPort.Size = New System.Drawing.Size(75, 21)
        Me.cmbPort.TabIndex = 12
        '
        'lblParity
        '
        Me.lblParity.AutoSize = True
        Me.lblParity.Location = New System.Drawing.Point(6, 98)
        Me.lblParity.Name = "lblParity"
        Me.lblParity.Size = New System.Drawing.Size(52, 13)
        Me.lblParity.TabIndex = 11
        Me.lblParity.Text = "Paridade:"
        '
        'lblBaudRate
        '
        Me.lblBaudRate.AutoSize = True
        Me.lblBaudRate.Location = New System.Drawing.Point(6, 71)
        Me.lblBaudRate.Name = "lblBaudRate"
        Me.lblBaudRate.Size = New System.Drawing.Size(61, 13)
        Me.lblBaudRate.TabIndex = 10
        Me.lblBaudRate.Text = "Baud Rate:"
        '
        'lblPortNumber
        '
        Me.lblPortNumber.AutoSize = True
        Me.lblPortNumber.Location = New System.Drawing.Point(6, 44)
        Me.lblPortNumber.Name = "lblPortNumber"
        Me.lblPortNumber.Size = New System.Drawing.Size(35, 13)
        Me.lblPortNumber.TabIndex = 9
        Me.lblPortNumber.Text = "Porta:"
        '
        'dgViewScan
        '
        Me.dgViewScan.AllowUserToAddRows = False
        Me.dgViewScan.AllowUserToDeleteRows = False
        Me.dgViewScan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgViewScan.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.dgViewScan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgViewScan.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.TipoEquip, Me.Fabricante, Me.FirmwareVersion, Me.NumSerie, Me.Configuration, Me.DataHora, Me.Tot_Ensaio})
        Me.dgViewScan.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.dgViewScan.Location = New System.Drawing.Point(0, 132)
        Me.dgViewScan.MultiSelect = False
        Me.dgViewScan.Name = "dgViewScan"
        Me.dgViewScan.ReadOnly = True
        Me.dgViewScan.RowHeadersWidth = 20
        Me.dgViewScan.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgViewScan.Size = New System.Drawing.Size(525, 197)
        Me.dgViewScan.TabIndex = 9
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblInformation)
        Me.GroupBox1.Location = New System.Drawing.Point(174, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(144, 121)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        '
        'lblInformation
        '
        Me.lblInformation.Location = New System.Drawing.Point(6, 16)
        Me.lblInformation.Name = "lblInformation"
        Me.lblInformation.Size = New System.Drawing.Size(126, 86)
        Me.lblInformation.TabIndex = 0
        '
        'ID
        '
        Me.ID.FillWeight = 44.58532!
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Width = 20
        '
        'TipoEquip
        '
        Me.TipoEquip.FillWeight = 100.7228!
        Me.TipoEquip.HeaderText = "Tipo Equipamento"
        Me.TipoEquip.Name = "TipoEquip"
        Me.TipoEquip.ReadOnly = True
        Me.TipoEquip.Width = 75
        '
        'Fabricante
        '
        Me.Fabricante.FillWeight = 69.79376!
        Me.Fabricante.HeaderText = "Fabricante"
        Me.Fabricante.Name = "Fabricante"
        Me.Fabricante.ReadOnly = True
        Me.Fabricante.Width = 75
        '
        'FirmwareVersion
        '
        Me.FirmwareVersion.FillWeight = 70.41218!
        Me.FirmwareVersion.HeaderText = "Versão Firmware"
        Me.FirmwareVersion.Name = "FirmwareVersion"
        Me.FirmwareVersion.ReadOnly = True
        Me.FirmwareVersion.Width = 60
        '
        'NumSerie
        '
        Me.NumSerie.FillWeight = 81.8554!
        Me.NumSerie.HeaderText = "Número Série"
        Me.NumSerie.Name = "NumSerie"
        Me.NumSerie.ReadOnly = True
        Me.NumSerie.Width = 50
        '
        'Configuration
        '
        Me.Configuration.FillWeight = 95.05074!
        Me.Configuration.HeaderText = "Configuração"
        Me.Configuration.Name = "Configuration"
        Me.Configuration.ReadOnly = True
        Me.Configuration.Width = 90
        '
        'DataHora
        '
        Me.DataHora.FillWeight = 100.5796!
        Me.DataHora.HeaderText = "Data/Hora"
        Me.DataHora.Name = "DataHora"
        Me.DataHora.ReadOnly = True
        Me.DataHora.Width = 110
        '
        'Tot_Ensaio
        '
        Me.Tot_Ensaio.HeaderText = "Total Ensaios"
        Me.Tot_Ensaio.Name = "Tot_Ensaio"
        Me.Tot_Ensaio.ReadOnly = True
        '
        'frmOnline
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(525, 329)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dgViewScan)
        Me.Controls.Add(Me.gbSettPorta)
        Me.Controls.Add(Me.cmdSair)
        Me.Controls.Add(Me.cmdParar)
        Me.Controls.Add(Me.cmdProcurar)
        Me.Controls.Add(Me.cmdUpl)
        Me.Controls.Add(Me.cmdEraseMemory)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOnline"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Procurar"
        Me.gbSettPorta.ResumeLayout(False)
        Me.gbSettPorta.PerformLayout()
        CType(Me.dgViewScan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdEraseMemory As System.Windows.Forms.Button
    Friend WithEvents cmdUpl As System.Windows.Forms.Button
    Friend WithEvents cmdProcurar As System.Windows.Forms.Button
    Friend WithEvents cmdParar As System.Windows.Forms.Button
    Friend WithEvents cmdSair As System.Windows.Forms.Button
    Friend WithEvents gbSettPorta As System.Windows.Forms.GroupBox
    Friend WithEvents cmbParity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbBaudRate As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPort As System.Windows.Forms.ComboBox
    Friend WithEvents lblParity As System.Windows.Forms.Label
    Friend WithEvents lblBaudRate As System.Windows.Forms.Label
    Friend WithEvents lblPortNumber As System.Windows.Forms.Label
    Friend WithEvents lblPortaE As System.Windows.Forms.Label
    Friend WithEvents lblPorta As System.Windows.Forms.Label
    Friend WithEvents lblIPAddress As System.Windows.Forms.Label
    Friend WithEvents lblIP As System.Windows.Forms.Label
    Friend WithEvents dgViewScan As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblInformation As System.Windows.Forms.Label
    Friend WithEvents lblIdEqui As System.Windows.Forms.Label
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TipoEquip As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Fabricante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FirmwareVersion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumSerie As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Configuration As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataHora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Tot_Ensaio As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
