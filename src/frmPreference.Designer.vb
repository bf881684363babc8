Partial Class frmPreference
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreference))
        Me.tabGeral = New System.Windows.Forms.TabControl()
        Me.tabPosition = New System.Windows.Forms.TabPage()
        Me.gbPosition = New System.Windows.Forms.GroupBox()
        Me.optUTM = New System.Windows.Forms.RadioButton()
        Me.optMetros = New System.Windows.Forms.RadioButton()
        Me.optGraus = New System.Windows.Forms.RadioButton()
        Me.tabRangesIC = New System.Windows.Forms.TabPage()
        Me.lblUnidadePressao = New System.Windows.Forms.Label()
        Me.cmdRetirar = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.gbRange4 = New System.Windows.Forms.GroupBox()
        Me.nUDRange4Max = New System.Windows.Forms.NumericUpDown()
        Me.nUDRange4Min = New System.Windows.Forms.NumericUpDown()
        Me.lblRange4Max = New System.Windows.Forms.Label()
        Me.lblRange4Min = New System.Windows.Forms.Label()
        Me.picColorRange4 = New System.Windows.Forms.PictureBox()
        Me.cmdCorRange4 = New System.Windows.Forms.Button()
        Me.gbRange3 = New System.Windows.Forms.GroupBox()
        Me.nUDRange3Max = New System.Windows.Forms.NumericUpDown()
        Me.nUDRange3Min = New System.Windows.Forms.NumericUpDown()
        Me.lblRange3Max = New System.Windows.Forms.Label()
        Me.lblRange3Min = New System.Windows.Forms.Label()
        Me.picColorRange3 = New System.Windows.Forms.PictureBox()
        Me.cmdCorRange3 = New System.Windows.Forms.Button()
        Me.gbRange2 = New System.Windows.Forms.GroupBox()
        Me.nUDRange2Max = New System.Windows.Forms.NumericUpDown()
        Me.nUDRange2Min = New System.Windows.Forms.NumericUpDown()
        Me.lblRange2Max = New System.Windows.Forms.Label()
        Me.lblRange2Min = New System.Windows.Forms.Label()
        Me.picColorRange2 = New System.Windows.Forms.PictureBox()
        Me.cmdCorRange2 = New System.Windows.Forms.Button()
        Me.gbRange1 = New System.Windows.Forms.GroupBox()
        Me.nUDRange1Max = New System.Windows.Forms.NumericUpDown()
        Me.nUDRange1Min = New System.Windows.Forms.NumericUpDown()
        Me.lblRange1Max = New System.Windows.Forms.Label()
        Me.lblRange1Min = New System.Windows.Forms.Label()
        Me.picColorRange1 = New System.Windows.Forms.PictureBox()
        Me.cmdCorRange1 = New System.Windows.Forms.Button()
        Me.tabNumDivXY = New System.Windows.Forms.TabPage()
        Me.gbPVizinhos = New System.Windows.Forms.GroupBox()
        Me.cmdCrossValidation = New System.Windows.Forms.Button()
        Me.nUDMaxVizinhos = New System.Windows.Forms.NumericUpDown()
        Me.lblMaxViz = New System.Windows.Forms.Label()
        Me.gbDivVisualizar = New System.Windows.Forms.GroupBox()
        Me.gbVisNumDivX = New System.Windows.Forms.GroupBox()
        Me.nUDDivVisualX = New System.Windows.Forms.NumericUpDown()
        Me.gbVisNumDivY = New System.Windows.Forms.GroupBox()
        Me.nUDDivVisualY = New System.Windows.Forms.NumericUpDown()
        Me.gbCalculo = New System.Windows.Forms.GroupBox()
        Me.gbInterRange = New System.Windows.Forms.GroupBox()
        Me.gbNumDivY = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblInterValueY = New System.Windows.Forms.Label()
        Me.lblIntervalY = New System.Windows.Forms.Label()
        Me.lblRangesYValue = New System.Windows.Forms.Label()
        Me.lblRangesY = New System.Windows.Forms.Label()
        Me.nUDNumDivY = New System.Windows.Forms.NumericUpDown()
        Me.gbNumDivX = New System.Windows.Forms.GroupBox()
        Me.lblInterValueX = New System.Windows.Forms.Label()
        Me.lblIntervalX = New System.Windows.Forms.Label()
        Me.lblRangesXValue = New System.Windows.Forms.Label()
        Me.lblRangesX = New System.Windows.Forms.Label()
        Me.lblDiviX = New System.Windows.Forms.Label()
        Me.nUDNumDivX = New System.Windows.Forms.NumericUpDown()
        Me.tabMarcadores = New System.Windows.Forms.TabPage()
        Me.pictExemplo = New System.Windows.Forms.PictureBox()
        Me.lblIndex = New System.Windows.Forms.Label()
        Me.gbMarc1 = New System.Windows.Forms.GroupBox()
        Me.gbTipoMark = New System.Windows.Forms.GroupBox()
        Me.lblMarkText = New System.Windows.Forms.Label()
        Me.txtStringMarc1 = New System.Windows.Forms.TextBox()
        Me.cmbTipoMarc1 = New System.Windows.Forms.ComboBox()
        Me.cmdCorMarc1 = New System.Windows.Forms.Button()
        Me.picMar1Color = New System.Windows.Forms.PictureBox()
        Me.gbMarkLong = New System.Windows.Forms.GroupBox()
        Me.nUDM1LongSegundo = New System.Windows.Forms.NumericUpDown()
        Me.nUDM1LongMinuto = New System.Windows.Forms.NumericUpDown()
        Me.nUDM1LongGrau = New System.Windows.Forms.NumericUpDown()
        Me.lblMarklongDir = New System.Windows.Forms.Label()
        Me.cmbLon1Dir = New System.Windows.Forms.ComboBox()
        Me.lblMarkLongSegundo = New System.Windows.Forms.Label()
        Me.lblMarkLongMin = New System.Windows.Forms.Label()
        Me.lblMarkLongGrau = New System.Windows.Forms.Label()
        Me.gbMarkLatitude = New System.Windows.Forms.GroupBox()
        Me.nUDM1LatSegundo = New System.Windows.Forms.NumericUpDown()
        Me.nUDM1LatMinuto = New System.Windows.Forms.NumericUpDown()
        Me.nUDM1LatGrau = New System.Windows.Forms.NumericUpDown()
        Me.lblMarkLatDir = New System.Windows.Forms.Label()
        Me.cmbLat1Dir = New System.Windows.Forms.ComboBox()
        Me.lblMarkLatSegundo = New System.Windows.Forms.Label()
        Me.lblMarkLatMin = New System.Windows.Forms.Label()
        Me.lblMarkLatGrau = New System.Windows.Forms.Label()
        Me.cmdVoltar = New System.Windows.Forms.Button()
        Me.cmdAvancar = New System.Windows.Forms.Button()
        Me.cmdRetirarMarc = New System.Windows.Forms.Button()
        Me.cmdAdicionarMarc = New System.Windows.Forms.Button()
        Me.tabEscolhaIC = New System.Windows.Forms.TabPage()
        Me.gbValorIC = New System.Windows.Forms.GroupBox()
        Me.optMinimo = New System.Windows.Forms.RadioButton()
        Me.optMaximo = New System.Windows.Forms.RadioButton()
        Me.optMedia = New System.Windows.Forms.RadioButton()
        Me.gbProfundidade = New System.Windows.Forms.GroupBox()
        Me.cmdVerDados = New System.Windows.Forms.Button()
        Me.lblA = New System.Windows.Forms.Label()
        Me.lblInter = New System.Windows.Forms.Label()
        Me.lblValorProfundidade2 = New System.Windows.Forms.Label()
        Me.trbICProfundidade2 = New System.Windows.Forms.TrackBar()
        Me.lblValorProfundidade1 = New System.Windows.Forms.Label()
        Me.trbICProfundidade1 = New System.Windows.Forms.TrackBar()
        Me.gbIntervalomm = New System.Windows.Forms.GroupBox()
        Me.lblIntervalo = New System.Windows.Forms.Label()
        Me.tabPontosOriginais = New System.Windows.Forms.TabPage()
        Me.gdbVisPontosAmostrados = New System.Windows.Forms.GroupBox()
        Me.chkHabPAmostrados = New System.Windows.Forms.CheckBox()
        Me.cmdPAmostrados = New System.Windows.Forms.Button()
        Me.picPontosAmostrados = New System.Windows.Forms.PictureBox()
        Me.tabUnPressao = New System.Windows.Forms.TabPage()
        Me.gbUnPressao = New System.Windows.Forms.GroupBox()
        Me.optUnKg = New System.Windows.Forms.RadioButton()
        Me.optUnMPa = New System.Windows.Forms.RadioButton()
        Me.tabCoord = New System.Windows.Forms.TabPage()
        Me.cmdAtualizar = New System.Windows.Forms.Button()
        Me.dgVCoord = New System.Windows.Forms.DataGridView()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConnection1 = New System.Data.OleDb.OleDbConnection()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDataAdapter1 = New System.Data.OleDb.OleDbDataAdapter()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown8 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.tabGeral.SuspendLayout()
        Me.tabPosition.SuspendLayout()
        Me.gbPosition.SuspendLayout()
        Me.tabRangesIC.SuspendLayout()
        Me.gbRange4.SuspendLayout()
        CType(Me.nUDRange4Max, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nUDRange4Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColorRange4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRange3.SuspendLayout()
        CType(Me.nUDRange3Max, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nUDRange3Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColorRange3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRange2.SuspendLayout()
        CType(Me.nUDRange2Max, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nUDRange2Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColorRange2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbRange1.SuspendLayout()
        CType(Me.nUDRange1Max, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nUDRange1Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picColorRange1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabNumDivXY.SuspendLayout()
        Me.gbPVizinhos.SuspendLayout()
        CType(Me.nUDMaxVizinhos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDivVisualizar.SuspendLayout()
        Me.gbVisNumDivX.SuspendLayout()
        CType(Me.nUDDivVisualX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbVisNumDivY.SuspendLayout()
        CType(Me.nUDDivVisualY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCalculo.SuspendLayout()
        Me.gbInterRange.SuspendLayout()
        Me.gbNumDivY.SuspendLayout()
        CType(Me.nUDNumDivY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbNumDivX.SuspendLayout()
        CType(Me.nUDNumDivX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMarcadores.SuspendLayout()
        CType(Me.pictExemplo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMarc1.SuspendLayout()
        Me.gbTipoMark.SuspendLayout()
        CType(Me.picMar1Color, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMarkLong.SuspendLayout()
        CType(Me.nUDM1LongSegundo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nUDM1LongMinuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nUDM1LongGrau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMarkLatitude.SuspendLayout()
        CType(Me.nUDM1LatSegundo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nUDM1LatMinuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nUDM1LatGrau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEscolhaIC.SuspendLayout()
        Me.gbValorIC.SuspendLayout()
        Me.gbProfundidade.SuspendLayout()
        CType(Me.trbICProfundidade2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trbICProfundidade1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbIntervalomm.SuspendLayout()
        Me.tabPontosOriginais.SuspendLayout()
        Me.gdbVisPontosAmostrados.SuspendLayout()
        CType(Me.picPontosAmostrados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUnPressao.SuspendLayout()
        Me.gbUnPressao.SuspendLayout()
        Me.tabCoord.SuspendLayout()
        CType(Me.dgVCoord, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabGeral
        '
        Me.tabGeral.Controls.Add(Me.tabPosition)
        Me.tabGeral.Controls.Add(Me.tabRangesIC)
        Me.tabGeral.Controls.Add(Me.tabNumDivXY)
        Me.tabGeral.Controls.Add(Me.tabMarcadores)
        Me.tabGeral.Controls.Add(Me.tabEscolhaIC)
        Me.tabGeral.Controls.Add(Me.tabPontosOriginais)
        Me.tabGeral.Controls.Add(Me.tabUnPressao)
        Me.tabGeral.Controls.Add(Me.tabCoord)
        Me.tabGeral.Location = New System.Drawing.Point(-1, 3)
        Me.tabGeral.Name = "tabGeral"
        Me.tabGeral.SelectedIndex = 0
        Me.tabGeral.Size = New System.Drawing.Size(565, 308)
        Me.tabGeral.TabIndex = 0
        '
        'tabPosition
        '
        Me.tabPosition.Controls.Add(Me.gbPosition)
        Me.tabPosition.Location = New System.Drawing.Point(4, 22)
        Me.tabPosition.Name = "tabPosition"
        Me.tabPosition.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPosition.Size = New System.Drawing.Size(557, 282)
        Me.tabPosition.TabIndex = 0
        Me.tabPosition.Text = "Coordenadas"
        Me.tabPosition.UseVisualStyleBackColor = True
        '
        'gbPosition
        '
        Me.gbPosition.Controls.Add(Me.optUTM)
        Me.gbPosition.Controls.Add(Me.optMetros)
        Me.gbPosition.Controls.Add(Me.optGraus)
        Me.gbPosition.Location = New System.Drawing.Point(8, 6)
        Me.gbPosition.Name = "gbPosition"
        Me.gbPosition.Size = New System.Drawing.Size(175, 131)
        Me.gbPosition.TabIndex = 0
        Me.gbPosition.TabStop = False
        Me.gbPosition.Text = "Posição em:"
        '
        'optUTM
        '
        Me.optUTM.AutoSize = True
        Me.optUTM.Location = New System.Drawing.Point(18, 35)
        Me.optUTM.Name = "optUTM"
        Me.optUTM.Size = New System.Drawing.Size(49, 17)
        Me.optUTM.TabIndex = 3
        Me.optUTM.TabStop = True
        Me.optUTM.Text = "UTM"
        Me.optUTM.UseVisualStyleBackColor = True
        '
        'optMetros
        '
        Me.optMetros.AutoSize = True
        Me.optMetros.Location = New System.Drawing.Point(18, 105)
        Me.optMetros.Name = "optMetros"
        Me.optMetros.Size = New System.Drawing.Size(57, 17)
        Me.optMetros.TabIndex = 2
        Me.optMetros.TabStop = True
        Me.optMetros.Text = "Metros"
        Me.optMetros.UseVisualStyleBackColor = True
        Me.optMetros.Visible = False
        '
        'optGraus
        '
        Me.optGraus.AutoSize = True
        Me.optGraus.Location = New System.Drawing.Point(18, 71)
        Me.optGraus.Name = "optGraus"
        Me.optGraus.Size = New System.Drawing.Size(53, 17)
        Me.optGraus.TabIndex = 1
        Me.optGraus.TabStop = True
        Me.optGraus.Text = "Graus"
        Me.optGraus.UseVisualStyleBackColor = True
        '
        'tabRangesIC
        '
        Me.tabRangesIC.Controls.Add(Me.lblUnidadePressao)
        Me.tabRangesIC.Controls.Add(Me.cmdRetirar)
        Me.tabRangesIC.Controls.Add(Me.cmdAdd)
        Me.tabRangesIC.Controls.Add(Me.gbRange4)
        Me.tabRangesIC.Controls.Add(Me.gbRange3)
        Me.tabRangesIC.Controls.Add(Me.gbRange2)
        Me.tabRangesIC.Controls.Add(Me.gbRange1)
        Me.tabRangesIC.Location = New System.Drawing.Point(4, 22)
        Me.tabRangesIC.Name = "tabRangesIC"
        Me.tabRangesIC.Padding = New System.Windows.Forms.Padding(3)
        Me.tabRangesIC.Size = New System.Drawing.Size(557, 282)
        Me.tabRangesIC.TabIndex = 1
        Me.tabRangesIC.Text = "Ranges IC"
        Me.tabRangesIC.UseVisualStyleBackColor = True
        '
        'lblUnidadePressao
        '
        Me.lblUnidadePressao.AutoSize = True
        Me.lblUnidadePressao.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnidadePressao.Location = New System.Drawing.Point(430, 36)
        Me.lblUnidadePressao.Name = "lblUnidadePressao"
        Me.lblUnidadePressao.Size = New System.Drawing.Size(95, 13)
        Me.lblUnidadePressao.TabIndex = 6
        Me.lblUnidadePressao.Text = "Unidade: [MPa]"
        '
        'cmdRetirar
        '
        Me.cmdRetirar.Location = New System.Drawing.Point(333, 47)
        Me.cmdRetirar.Name = "cmdRetirar"
        Me.cmdRetirar.Size = New System.Drawing.Size(59, 23)
        Me.cmdRetirar.TabIndex = 5
        Me.cmdRetirar.Text = "Retirar"
        Me.cmdRetirar.UseVisualStyleBackColor = True
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(333, 17)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(59, 23)
        Me.cmdAdd.TabIndex = 4
        Me.cmdAdd.Text = "Adicionar"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'gbRange4
        '
        Me.gbRange4.Controls.Add(Me.nUDRange4Max)
        Me.gbRange4.Controls.Add(Me.nUDRange4Min)
        Me.gbRange4.Controls.Add(Me.lblRange4Max)
        Me.gbRange4.Controls.Add(Me.lblRange4Min)
        Me.gbRange4.Controls.Add(Me.picColorRange4)
        Me.gbRange4.Controls.Add(Me.cmdCorRange4)
        Me.gbRange4.Location = New System.Drawing.Point(9, 194)
        Me.gbRange4.Name = "gbRange4"
        Me.gbRange4.Size = New System.Drawing.Size(307, 53)
        Me.gbRange4.TabIndex = 3
        Me.gbRange4.TabStop = False
        Me.gbRange4.Text = "Range 4"
        Me.gbRange4.Visible = False
        '
        'nUDRange4Max
        '
        Me.nUDRange4Max.DecimalPlaces = 4
        Me.nUDRange4Max.Location = New System.Drawing.Point(150, 19)
        Me.nUDRange4Max.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nUDRange4Max.Name = "nUDRange4Max"
        Me.nUDRange4Max.Size = New System.Drawing.Size(68, 20)
        Me.nUDRange4Max.TabIndex = 15
        '
        'nUDRange4Min
        '
        Me.nUDRange4Min.DecimalPlaces = 4
        Me.nUDRange4Min.Location = New System.Drawing.Point(39, 19)
        Me.nUDRange4Min.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nUDRange4Min.Name = "nUDRange4Min"
        Me.nUDRange4Min.Size = New System.Drawing.Size(68, 20)
        Me.nUDRange4Min.TabIndex = 14
        '
        'lblRange4Max
        '
        Me.lblRange4Max.AutoSize = True
        Me.lblRange4Max.Location = New System.Drawing.Point(114, 22)
        Me.lblRange4Max.Name = "lblRange4Max"
        Me.lblRange4Max.Size = New System.Drawing.Size(30, 13)
        Me.lblRange4Max.TabIndex = 11
        Me.lblRange4Max.Text = "Max:"
        '
        'lblRange4Min
        '
        Me.lblRange4Min.AutoSize = True
        Me.lblRange4Min.Location = New System.Drawing.Point(6, 22)
        Me.lblRange4Min.Name = "lblRange4Min"
        Me.lblRange4Min.Size = New System.Drawing.Size(27, 13)
        Me.lblRange4Min.TabIndex = 9
        Me.lblRange4Min.Text = "Min:"
        '
        'picColorRange4
        '
        Me.picColorRange4.BackColor = System.Drawing.SystemColors.WindowText
        Me.picColorRange4.Location = New System.Drawing.Point(275, 19)
        Me.picColorRange4.Name = "picColorRange4"
        Me.picColorRange4.Size = New System.Drawing.Size(26, 22)
        Me.picColorRange4.TabIndex = 6
        Me.picColorRange4.TabStop = False
        '
        'cmdCorRange4
        '
        Me.cmdCorRange4.Location = New System.Drawing.Point(227, 19)
        Me.cmdCorRange4.Name = "cmdCorRange4"
        Me.cmdCorRange4.Size = New System.Drawing.Size(42, 21)
        Me.cmdCorRange4.TabIndex = 5
        Me.cmdCorRange4.Text = "Cor"
        Me.cmdCorRange4.UseVisualStyleBackColor = True
        '
        'gbRange3
        '
        Me.gbRange3.Controls.Add(Me.nUDRange3Max)
        Me.gbRange3.Controls.Add(Me.nUDRange3Min)
        Me.gbRange3.Controls.Add(Me.lblRange3Max)
        Me.gbRange3.Controls.Add(Me.lblRange3Min)
        Me.gbRange3.Controls.Add(Me.picColorRange3)
        Me.gbRange3.Controls.Add(Me.cmdCorRange3)
        Me.gbRange3.Location = New System.Drawing.Point(9, 135)
        Me.gbRange3.Name = "gbRange3"
        Me.gbRange3.Size = New System.Drawing.Size(307, 53)
        Me.gbRange3.TabIndex = 2
        Me.gbRange3.TabStop = False
        Me.gbRange3.Text = "Range 3"
        Me.gbRange3.Visible = False
        '
        'nUDRange3Max
        '
        Me.nUDRange3Max.DecimalPlaces = 4
        Me.nUDRange3Max.Location = New System.Drawing.Point(150, 19)
        Me.nUDRange3Max.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nUDRange3Max.Name = "nUDRange3Max"
        Me.nUDRange3Max.Size = New System.Drawing.Size(68, 20)
        Me.nUDRange3Max.TabIndex = 15
        '
        'nUDRange3Min
        '
        Me.nUDRange3Min.DecimalPlaces = 4
        Me.nUDRange3Min.Location = New System.Drawing.Point(39, 19)
        Me.nUDRange3Min.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nUDRange3Min.Name = "nUDRange3Min"
        Me.nUDRange3Min.Size = New System.Drawing.Size(68, 20)
        Me.nUDRange3Min.TabIndex = 14
        '
        'lblRange3Max
        '
        Me.lblRange3Max.AutoSize = True
        Me.lblRange3Max.Location = New System.Drawing.Point(114, 23)
        Me.lblRange3Max.Name = "lblRange3Max"
        Me.lblRange3Max.Size = New System.Drawing.Size(30, 13)
        Me.lblRange3Max.TabIndex = 11
        Me.lblRange3Max.Text = "Max:"
        '
        'lblRange3Min
        '
        Me.lblRange3Min.AutoSize = True
        Me.lblRange3Min.Location = New System.Drawing.Point(6, 23)
        Me.lblRange3Min.Name = "lblRange3Min"
        Me.lblRange3Min.Size = New System.Drawing.Size(27, 13)
        Me.lblRange3Min.TabIndex = 9
        Me.lblRange3Min.Text = "Min:"
        '
        'picColorRange3
        '
        Me.picColorRange3.BackColor = System.Drawing.SystemColors.WindowText
        Me.picColorRange3.Location = New System.Drawing.Point(275, 19)
        Me.picColorRange3.Name = "picColorRange3"
        Me.picColorRange3.Size = New System.Drawing.Size(26, 22)
        Me.picColorRange3.TabIndex = 6
        Me.picColorRange3.TabStop = False
        '
        'cmdCorRange3
        '
        Me.cmdCorRange3.Location = New System.Drawing.Point(227, 19)
        Me.cmdCorRange3.Name = "cmdCorRange3"
        Me.cmdCorRange3.Size = New System.Drawing.Size(42, 21)
        Me.cmdCorRange3.TabIndex = 5
        Me.cmdCorRange3.Text = "Cor"
        Me.cmdCorRange3.UseVisualStyleBackColor = True
        '
        'gbRange2
        '
        Me.gbRange2.Controls.Add(Me.nUDRange2Max)
        Me.gbRange2.Controls.Add(Me.nUDRange2Min)
        Me.gbRange2.Controls.Add(Me.lblRange2Max)
        Me.gbRange2.Controls.Add(Me.lblRange2Min)
        Me.gbRange2.Controls.Add(Me.picColorRange2)
        Me.gbRange2.Controls.Add(Me.cmdCorRange2)
        Me.gbRange2.Location = New System.Drawing.Point(9, 76)
        Me.gbRange2.Name = "gbRange2"
        Me.gbRange2.Size = New System.Drawing.Size(307, 53)
        Me.gbRange2.TabIndex = 1
        Me.gbRange2.TabStop = False
        Me.gbRange2.Text = "Range 2"
        Me.gbRange2.Visible = False
        '
        'nUDRange2Max
        '
        Me.nUDRange2Max.DecimalPlaces = 4
        Me.nUDRange2Max.Location = New System.Drawing.Point(150, 21)
        Me.nUDRange2Max.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nUDRange2Max.Name = "nUDRange2Max"
        Me.nUDRange2Max.Size = New System.Drawing.Size(68, 20)
        Me.nUDRange2Max.TabIndex = 14
        '
        'nUDRange2Min
        '
        Me.nUDRange2Min.DecimalPlaces = 4
        Me.nUDRange2Min.Location = New System.Drawing.Point(39, 21)
        Me.nUDRange2Min.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nUDRange2Min.Name = "nUDRange2Min"
        Me.nUDRange2Min.Size = New System.Drawing.Size(68, 20)
        Me.nUDRange2Min.TabIndex = 13
        '
        'lblRange2Max
        '
        Me.lblRange2Max.AutoSize = True
        Me.lblRange2Max.Location = New System.Drawing.Point(114, 23)
        Me.lblRange2Max.Name = "lblRange2Max"
        Me.lblRange2Max.Size = New System.Drawing.Size(30, 13)
        Me.lblRange2Max.TabIndex = 11
        Me.lblRange2Max.Text = "Max:"
        '
        'lblRange2Min
        '
        Me.lblRange2Min.AutoSize = True
        Me.lblRange2Min.Location = New System.Drawing.Point(6, 23)
        Me.lblRange2Min.Name = "lblRange2Min"
        Me.lblRange2Min.Size = New System.Drawing.Size(27, 13)
        Me.lblRange2Min.TabIndex = 9
        Me.lblRange2Min.Text = "Min:"
        '
        'picColorRange2
        '
        Me.picColorRange2.BackColor = System.Drawing.SystemColors.WindowText
        Me.picColorRange2.Location = New System.Drawing.Point(275, 19)
        Me.picColorRange2.Name = "picColorRange2"
        Me.picColorRange2.Size = New System.Drawing.Size(26, 22)
        Me.picColorRange2.TabIndex = 6
        Me.picColorRange2.TabStop = False
        '
        'cmdCorRange2
        '
        Me.cmdCorRange2.Location = New System.Drawing.Point(227, 19)
        Me.cmdCorRange2.Name = "cmdCorRange2"
        Me.cmdCorRange2.Size = New System.Drawing.Size(42, 21)
        Me.cmdCorRange2.TabIndex = 5
        Me.cmdCorRange2.Text = "Cor"
        Me.cmdCorRange2.UseVisualStyleBackColor = True
        '
        'gbRange1
        '
        Me.gbRange1.Controls.Add(Me.nUDRange1Max)
        Me.gbRange1.Controls.Add(Me.nUDRange1Min)
        Me.gbRange1.Controls.Add(Me.lblRange1Max)
        Me.gbRange1.Controls.Add(Me.lblRange1Min)
        Me.gbRange1.Controls.Add(Me.picColorRange1)
        Me.gbRange1.Controls.Add(Me.cmdCorRange1)
        Me.gbRange1.Location = New System.Drawing.Point(9, 17)
        Me.gbRange1.Name = "gbRange1"
        Me.gbRange1.Size = New System.Drawing.Size(307, 53)
        Me.gbRange1.TabIndex = 0
        Me.gbRange1.TabStop = False
        Me.gbRange1.Text = "Range 1"
        Me.gbRange1.Visible = False
        '
        'nUDRange1Max
        '
        Me.nUDRange1Max.DecimalPlaces = 4
        Me.nUDRange1Max.Location = New System.Drawing.Point(150, 21)
        Me.nUDRange1Max.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nUDRange1Max.Name = "nUDRange1Max"
        Me.nUDRange1Max.Size = New System.Drawing.Size(68, 20)
        Me.nUDRange1Max.TabIndex = 9
        '
        'nUDRange1Min
        '
        Me.nUDRange1Min.DecimalPlaces = 4
        Me.nUDRange1Min.Location = New System.Drawing.Point(40, 21)
        Me.nUDRange1Min.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nUDRange1Min.Name = "nUDRange1Min"
        Me.nUDRange1Min.Size = New System.Drawing.Size(68, 20)
        Me.nUDRange1Min.TabIndex = 3
        '
        'lblRange1Max
        '
        Me.lblRange1Max.AutoSize = True
        Me.lblRange1Max.Location = New System.Drawing.Point(114, 23)
        Me.lblRange1Max.Name = "lblRange1Max"
        Me.lblRange1Max.Size = New System.Drawing.Size(30, 13)
        Me.lblRange1Max.TabIndex = 7
        Me.lblRange1Max.Text = "Max:"
        '
        'lblRange1Min
        '
        Me.lblRange1Min.AutoSize = True
        Me.lblRange1Min.Location = New System.Drawing.Point(6, 23)
        Me.lblRange1Min.Name = "lblRange1Min"
        Me.lblRange1Min.Size = New System.Drawing.Size(27, 13)
        Me.lblRange1Min.TabIndex = 5
        Me.lblRange1Min.Text = "Min:"
        '
        'picColorRange1
        '
        Me.picColorRange1.BackColor = System.Drawing.SystemColors.WindowText
        Me.picColorRange1.Location = New System.Drawing.Point(275, 19)
        Me.picColorRange1.Name = "picColorRange1"
        Me.picColorRange1.Size = New System.Drawing.Size(26, 22)
        Me.picColorRange1.TabIndex = 4
        Me.picColorRange1.TabStop = False
        '
        'cmdCorRange1
        '
        Me.cmdCorRange1.Location = New System.Drawing.Point(227, 19)
        Me.cmdCorRange1.Name = "cmdCorRange1"
        Me.cmdCorRange1.Size = New System.Drawing.Size(42, 21)
        Me.cmdCorRange1.TabIndex = 3
        Me.cmdCorRange1.Text = "Cor"
        Me.cmdCorRange1.UseVisualStyleBackColor = True
        '
        'tabNumDivXY
        '
        Me.tabNumDivXY.Controls.Add(Me.gbPVizinhos)
        Me.tabNumDivXY.Controls.Add(Me.gbDivVisualizar)
        Me.tabNumDivXY.Controls.Add(Me.gbCalculo)
        Me.tabNumDivXY.Location = New System.Drawing.Point(4, 22)
        Me.tabNumDivXY.Name = "tabNumDivXY"
        Me.tabNumDivXY.Padding = New System.Windows.Forms.Padding(3)
        Me.tabNumDivXY.Size = New System.Drawing.Size(557, 282)
        Me.tabNumDivXY.TabIndex = 2
        Me.tabNumDivXY.Text = "Interpolação"
        Me.tabNumDivXY.UseVisualStyleBackColor = True
        '
        'gbPVizinhos
        '
        Me.gbPVizinhos.Controls.Add(Me.cmdCrossValidation)
        Me.gbPVizinhos.Controls.Add(Me.nUDMaxVizinhos)
        Me.gbPVizinhos.Controls.Add(Me.lblMaxViz)
        Me.gbPVizinhos.Location = New System.Drawing.Point(9, 227)
        Me.gbPVizinhos.Name = "gbPVizinhos"
        Me.gbPVizinhos.Size = New System.Drawing.Size(533, 54)
        Me.gbPVizinhos.TabIndex = 4
        Me.gbPVizinhos.TabStop = False
        Me.gbPVizinhos.Text = "Pontos vizinhos"
        '
        'cmdCrossValidation
        '
        Me.cmdCrossValidation.Location = New System.Drawing.Point(252, 19)
        Me.cmdCrossValidation.Name = "cmdCrossValidation"
        Me.cmdCrossValidation.Size = New System.Drawing.Size(96, 26)
        Me.cmdCrossValidation.TabIndex = 11
        Me.cmdCrossValidation.Text = "Validação"
        Me.cmdCrossValidation.UseVisualStyleBackColor = True
        '
        'nUDMaxVizinhos
        '
        Me.nUDMaxVizinhos.Location = New System.Drawing.Point(89, 25)
        Me.nUDMaxVizinhos.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.nUDMaxVizinhos.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nUDMaxVizinhos.Name = "nUDMaxVizinhos"
        Me.nUDMaxVizinhos.Size = New System.Drawing.Size(61, 20)
        Me.nUDMaxVizinhos.TabIndex = 10
        Me.nUDMaxVizinhos.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'lblMaxViz
        '
        Me.lblMaxViz.AutoSize = True
        Me.lblMaxViz.Location = New System.Drawing.Point(14, 27)
        Me.lblMaxViz.Name = "lblMaxViz"
        Me.lblMaxViz.Size = New System.Drawing.Size(69, 13)
        Me.lblMaxViz.TabIndex = 10
        Me.lblMaxViz.Text = "Max Vizinhos"
        '
        'gbDivVisualizar
        '
        Me.gbDivVisualizar.Controls.Add(Me.gbVisNumDivX)
        Me.gbDivVisualizar.Controls.Add(Me.gbVisNumDivY)
        Me.gbDivVisualizar.Location = New System.Drawing.Point(438, 6)
        Me.gbDivVisualizar.Name = "gbDivVisualizar"
        Me.gbDivVisualizar.Size = New System.Drawing.Size(104, 217)
        Me.gbDivVisualizar.TabIndex = 2
        Me.gbDivVisualizar.TabStop = False
        Me.gbDivVisualizar.Text = "Visualização"
        Me.gbDivVisualizar.Visible = False
        '
        'gbVisNumDivX
        '
        Me.gbVisNumDivX.Controls.Add(Me.nUDDivVisualX)
        Me.gbVisNumDivX.Location = New System.Drawing.Point(6, 118)
        Me.gbVisNumDivX.Name = "gbVisNumDivX"
        Me.gbVisNumDivX.Size = New System.Drawing.Size(91, 73)
        Me.gbVisNumDivX.TabIndex = 2
        Me.gbVisNumDivX.TabStop = False
        Me.gbVisNumDivX.Text = "Número divisões X"
        '
        'nUDDivVisualX
        '
        Me.nUDDivVisualX.Location = New System.Drawing.Point(18, 35)
        Me.nUDDivVisualX.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nUDDivVisualX.Name = "nUDDivVisualX"
        Me.nUDDivVisualX.Size = New System.Drawing.Size(67, 20)
        Me.nUDDivVisualX.TabIndex = 0
        Me.nUDDivVisualX.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'gbVisNumDivY
        '
        Me.gbVisNumDivY.Controls.Add(Me.nUDDivVisualY)
        Me.gbVisNumDivY.Location = New System.Drawing.Point(6, 21)
        Me.gbVisNumDivY.Name = "gbVisNumDivY"
        Me.gbVisNumDivY.Size = New System.Drawing.Size(91, 73)
        Me.gbVisNumDivY.TabIndex = 3
        Me.gbVisNumDivY.TabStop = False
        Me.gbVisNumDivY.Text = "Número divisões Y"
        '
        'nUDDivVisualY
        '
        Me.nUDDivVisualY.Location = New System.Drawing.Point(17, 35)
        Me.nUDDivVisualY.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nUDDivVisualY.Name = "nUDDivVisualY"
        Me.nUDDivVisualY.Size = New System.Drawing.Size(68, 20)
        Me.nUDDivVisualY.TabIndex = 0
        Me.nUDDivVisualY.Value = New Decimal(New Integer() {8, 0, 0, 0})
        '
        'gbCalculo
        '
        Me.gbCalculo.Controls.Add(Me.gbInterRange)
        Me.gbCalculo.Location = New System.Drawing.Point(9, 6)
        Me.gbCalculo.Name = "gbCalculo"
        Me.gbCalculo.Size = New System.Drawing.Size(423, 217)
        Me.gbCalculo.TabIndex = 3
        Me.gbCalculo.TabStop = False
        Me.gbCalculo.Text = "Interpolação -  Método: Inverso do quadrado da distância"
        '
        'gbInterRange
        '
        Me.gbInterRange.Controls.Add(Me.gbNumDivY)
        Me.gbInterRange.Controls.Add(Me.gbNumDivX)
        Me.gbInterRange.Location = New System.Drawing.Point(11, 20)
        Me.gbInterRange.Name = "gbInterRange"
        Me.gbInterRange.Size = New System.Drawing.Size(406, 185)
        Me.gbInterRange.TabIndex = 2
        Me.gbInterRange.TabStop = False
        Me.gbInterRange.Text = "Uniforme x-y grid"
        '
        'gbNumDivY
        '
        Me.gbNumDivY.Controls.Add(Me.Label14)
        Me.gbNumDivY.Controls.Add(Me.lblInterValueY)
        Me.gbNumDivY.Controls.Add(Me.lblIntervalY)
        Me.gbNumDivY.Controls.Add(Me.lblRangesYValue)
        Me.gbNumDivY.Controls.Add(Me.lblRangesY)
        Me.gbNumDivY.Controls.Add(Me.nUDNumDivY)
        Me.gbNumDivY.Location = New System.Drawing.Point(6, 98)
        Me.gbNumDivY.Name = "gbNumDivY"
        Me.gbNumDivY.Size = New System.Drawing.Size(394, 73)
        Me.gbNumDivY.TabIndex = 1
        Me.gbNumDivY.TabStop = False
        Me.gbNumDivY.Text = "Número divisões Y"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Divisões"
        '
        'lblInterValueY
        '
        Me.lblInterValueY.AutoSize = True
        Me.lblInterValueY.Location = New System.Drawing.Point(264, 34)
        Me.lblInterValueY.Name = "lblInterValueY"
        Me.lblInterValueY.Size = New System.Drawing.Size(25, 13)
        Me.lblInterValueY.TabIndex = 9
        Me.lblInterValueY.Text = "200"
        '
        'lblIntervalY
        '
        Me.lblIntervalY.AutoSize = True
        Me.lblIntervalY.Location = New System.Drawing.Point(253, 16)
        Me.lblIntervalY.Name = "lblIntervalY"
        Me.lblIntervalY.Size = New System.Drawing.Size(65, 13)
        Me.lblIntervalY.TabIndex = 8
        Me.lblIntervalY.Text = "Intervalo (m)"
        '
        'lblRangesYValue
        '
        Me.lblRangesYValue.AutoSize = True
        Me.lblRangesYValue.Location = New System.Drawing.Point(101, 34)
        Me.lblRangesYValue.Name = "lblRangesYValue"
        Me.lblRangesYValue.Size = New System.Drawing.Size(52, 13)
        Me.lblRangesYValue.TabIndex = 7
        Me.lblRangesYValue.Text = "0 - 10000"
        '
        'lblRangesY
        '
        Me.lblRangesY.AutoSize = True
        Me.lblRangesY.Location = New System.Drawing.Point(111, 16)
        Me.lblRangesY.Name = "lblRangesY"
        Me.lblRangesY.Size = New System.Drawing.Size(39, 13)
        Me.lblRangesY.TabIndex = 6
        Me.lblRangesY.Text = "Range"
        '
        'nUDNumDivY
        '
        Me.nUDNumDivY.Location = New System.Drawing.Point(6, 32)
        Me.nUDNumDivY.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nUDNumDivY.Name = "nUDNumDivY"
        Me.nUDNumDivY.Size = New System.Drawing.Size(61, 20)
        Me.nUDNumDivY.TabIndex = 0
        '
        'gbNumDivX
        '
        Me.gbNumDivX.Controls.Add(Me.lblInterValueX)
        Me.gbNumDivX.Controls.Add(Me.lblIntervalX)
        Me.gbNumDivX.Controls.Add(Me.lblRangesXValue)
        Me.gbNumDivX.Controls.Add(Me.lblRangesX)
        Me.gbNumDivX.Controls.Add(Me.lblDiviX)
        Me.gbNumDivX.Controls.Add(Me.nUDNumDivX)
        Me.gbNumDivX.Location = New System.Drawing.Point(6, 19)
        Me.gbNumDivX.Name = "gbNumDivX"
        Me.gbNumDivX.Size = New System.Drawing.Size(394, 73)
        Me.gbNumDivX.TabIndex = 0
        Me.gbNumDivX.TabStop = False
        Me.gbNumDivX.Text = "Número divisões X"
        '
        'lblInterValueX
        '
        Me.lblInterValueX.AutoSize = True
        Me.lblInterValueX.Location = New System.Drawing.Point(264, 37)
        Me.lblInterValueX.Name = "lblInterValueX"
        Me.lblInterValueX.Size = New System.Drawing.Size(25, 13)
        Me.lblInterValueX.TabIndex = 5
        Me.lblInterValueX.Text = "200"
        '
        'lblIntervalX
        '
        Me.lblIntervalX.AutoSize = True
        Me.lblIntervalX.Location = New System.Drawing.Point(253, 19)
        Me.lblIntervalX.Name = "lblIntervalX"
        Me.lblIntervalX.Size = New System.Drawing.Size(65, 13)
        Me.lblIntervalX.TabIndex = 4
        Me.lblIntervalX.Text = "Intervalo (m)"
        '
        'lblRangesXValue
        '
        Me.lblRangesXValue.AutoSize = True
        Me.lblRangesXValue.Location = New System.Drawing.Point(101, 37)
        Me.lblRangesXValue.Name = "lblRangesXValue"
        Me.lblRangesXValue.Size = New System.Drawing.Size(52, 13)
        Me.lblRangesXValue.TabIndex = 3
        Me.lblRangesXValue.Text = "0 - 10000"
        '
        'lblRangesX
        '
        Me.lblRangesX.AutoSize = True
        Me.lblRangesX.Location = New System.Drawing.Point(111, 19)
        Me.lblRangesX.Name = "lblRangesX"
        Me.lblRangesX.Size = New System.Drawing.Size(56, 13)
        Me.lblRangesX.TabIndex = 2
        Me.lblRangesX.Text = "Range (m)"
        '
        'lblDiviX
        '
        Me.lblDiviX.AutoSize = True
        Me.lblDiviX.Location = New System.Drawing.Point(10, 19)
        Me.lblDiviX.Name = "lblDiviX"
        Me.lblDiviX.Size = New System.Drawing.Size(47, 13)
        Me.lblDiviX.TabIndex = 1
        Me.lblDiviX.Text = "Divisões"
        '
        'nUDNumDivX
        '
        Me.nUDNumDivX.Location = New System.Drawing.Point(6, 35)
        Me.nUDNumDivX.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.nUDNumDivX.Name = "nUDNumDivX"
        Me.nUDNumDivX.Size = New System.Drawing.Size(61, 20)
        Me.nUDNumDivX.TabIndex = 0
        '
        'tabMarcadores
        '
        Me.tabMarcadores.Controls.Add(Me.pictExemplo)
        Me.tabMarcadores.Controls.Add(Me.lblIndex)
        Me.tabMarcadores.Controls.Add(Me.gbMarc1)
        Me.tabMarcadores.Controls.Add(Me.cmdVoltar)
        Me.tabMarcadores.Controls.Add(Me.cmdAvancar)
        Me.tabMarcadores.Controls.Add(Me.cmdRetirarMarc)
        Me.tabMarcadores.Controls.Add(Me.cmdAdicionarMarc)
        Me.tabMarcadores.Location = New System.Drawing.Point(4, 22)
        Me.tabMarcadores.Name = "tabMarcadores"
        Me.tabMarcadores.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMarcadores.Size = New System.Drawing.Size(557, 282)
        Me.tabMarcadores.TabIndex = 3
        Me.tabMarcadores.Text = "Marcadores"
        Me.tabMarcadores.UseVisualStyleBackColor = True
        '
        'pictExemplo
        '
        Me.pictExemplo.BackColor = System.Drawing.SystemColors.WindowText
        Me.pictExemplo.Location = New System.Drawing.Point(361, 20)
        Me.pictExemplo.Name = "pictExemplo"
        Me.pictExemplo.Size = New System.Drawing.Size(15, 15)
        Me.pictExemplo.TabIndex = 16
        Me.pictExemplo.TabStop = False
        Me.pictExemplo.Visible = False
        '
        'lblIndex
        '
        Me.lblIndex.AutoSize = True
        Me.lblIndex.Location = New System.Drawing.Point(275, 22)
        Me.lblIndex.Name = "lblIndex"
        Me.lblIndex.Size = New System.Drawing.Size(33, 13)
        Me.lblIndex.TabIndex = 15
        Me.lblIndex.Text = "Index"
        Me.lblIndex.Visible = False
        '
        'gbMarc1
        '
        Me.gbMarc1.Controls.Add(Me.gbTipoMark)
        Me.gbMarc1.Controls.Add(Me.gbMarkLong)
        Me.gbMarc1.Controls.Add(Me.gbMarkLatitude)
        Me.gbMarc1.Location = New System.Drawing.Point(14, 48)
        Me.gbMarc1.Name = "gbMarc1"
        Me.gbMarc1.Size = New System.Drawing.Size(406, 146)
        Me.gbMarc1.TabIndex = 6
        Me.gbMarc1.TabStop = False
        Me.gbMarc1.Text = "Marcador 0"
        '
        'gbTipoMark
        '
        Me.gbTipoMark.Controls.Add(Me.lblMarkText)
        Me.gbTipoMark.Controls.Add(Me.txtStringMarc1)
        Me.gbTipoMark.Controls.Add(Me.cmbTipoMarc1)
        Me.gbTipoMark.Controls.Add(Me.cmdCorMarc1)
        Me.gbTipoMark.Controls.Add(Me.picMar1Color)
        Me.gbTipoMark.Location = New System.Drawing.Point(286, 19)
        Me.gbTipoMark.Name = "gbTipoMark"
        Me.gbTipoMark.Size = New System.Drawing.Size(114, 112)
        Me.gbTipoMark.TabIndex = 7
        Me.gbTipoMark.TabStop = False
        Me.gbTipoMark.Text = "Tipo Marcador"
        '
        'lblMarkText
        '
        Me.lblMarkText.AutoSize = True
        Me.lblMarkText.Location = New System.Drawing.Point(6, 77)
        Me.lblMarkText.Name = "lblMarkText"
        Me.lblMarkText.Size = New System.Drawing.Size(34, 13)
        Me.lblMarkText.TabIndex = 12
        Me.lblMarkText.Text = "Texto"
        '
        'txtStringMarc1
        '
        Me.txtStringMarc1.Location = New System.Drawing.Point(43, 74)
        Me.txtStringMarc1.Name = "txtStringMarc1"
        Me.txtStringMarc1.Size = New System.Drawing.Size(65, 20)
        Me.txtStringMarc1.TabIndex = 11
        '
        'cmbTipoMarc1
        '
        Me.cmbTipoMarc1.FormattingEnabled = True
        Me.cmbTipoMarc1.Items.AddRange(New Object() {"Quadrado", "Círculo", "Triângulo", "Losângulo"})
        Me.cmbTipoMarc1.Location = New System.Drawing.Point(24, 19)
        Me.cmbTipoMarc1.Name = "cmbTipoMarc1"
        Me.cmbTipoMarc1.Size = New System.Drawing.Size(84, 21)
        Me.cmbTipoMarc1.TabIndex = 0
        '
        'cmdCorMarc1
        '
        Me.cmdCorMarc1.Location = New System.Drawing.Point(34, 46)
        Me.cmdCorMarc1.Name = "cmdCorMarc1"
        Me.cmdCorMarc1.Size = New System.Drawing.Size(42, 21)
        Me.cmdCorMarc1.TabIndex = 3
        Me.cmdCorMarc1.Text = "Cor"
        Me.cmdCorMarc1.UseVisualStyleBackColor = True
        '
        'picMar1Color
        '
        Me.picMar1Color.BackColor = System.Drawing.SystemColors.WindowText
        Me.picMar1Color.Location = New System.Drawing.Point(82, 46)
        Me.picMar1Color.Name = "picMar1Color"
        Me.picMar1Color.Size = New System.Drawing.Size(26, 22)
        Me.picMar1Color.TabIndex = 4
        Me.picMar1Color.TabStop = False
        '
        'gbMarkLong
        '
        Me.gbMarkLong.Controls.Add(Me.nUDM1LongSegundo)
        Me.gbMarkLong.Controls.Add(Me.nUDM1LongMinuto)
        Me.gbMarkLong.Controls.Add(Me.nUDM1LongGrau)
        Me.gbMarkLong.Controls.Add(Me.lblMarklongDir)
        Me.gbMarkLong.Controls.Add(Me.cmbLon1Dir)
        Me.gbMarkLong.Controls.Add(Me.lblMarkLongSegundo)
        Me.gbMarkLong.Controls.Add(Me.lblMarkLongMin)
        Me.gbMarkLong.Controls.Add(Me.lblMarkLongGrau)
        Me.gbMarkLong.Location = New System.Drawing.Point(146, 19)
        Me.gbMarkLong.Name = "gbMarkLong"
        Me.gbMarkLong.Size = New System.Drawing.Size(134, 112)
        Me.gbMarkLong.TabIndex = 6
        Me.gbMarkLong.TabStop = False
        Me.gbMarkLong.Text = "Longitude"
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
        'gbMarkLatitude
        '
        Me.gbMarkLatitude.Controls.Add(Me.nUDM1LatSegundo)
        Me.gbMarkLatitude.Controls.Add(Me.nUDM1LatMinuto)
        Me.gbMarkLatitude.Controls.Add(Me.nUDM1LatGrau)
        Me.gbMarkLatitude.Controls.Add(Me.lblMarkLatDir)
        Me.gbMarkLatitude.Controls.Add(Me.cmbLat1Dir)
        Me.gbMarkLatitude.Controls.Add(Me.lblMarkLatSegundo)
        Me.gbMarkLatitude.Controls.Add(Me.lblMarkLatMin)
        Me.gbMarkLatitude.Controls.Add(Me.lblMarkLatGrau)
        Me.gbMarkLatitude.Location = New System.Drawing.Point(6, 19)
        Me.gbMarkLatitude.Name = "gbMarkLatitude"
        Me.gbMarkLatitude.Size = New System.Drawing.Size(134, 112)
        Me.gbMarkLatitude.TabIndex = 5
        Me.gbMarkLatitude.TabStop = False
        Me.gbMarkLatitude.Text = "Latitude"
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
        'cmdVoltar
        '
        Me.cmdVoltar.BackgroundImage = CType(resources.GetObject("cmdVoltar.BackgroundImage"), System.Drawing.Image)
        Me.cmdVoltar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdVoltar.Image = CType(resources.GetObject("cmdVoltar.Image"), System.Drawing.Image)
        Me.cmdVoltar.Location = New System.Drawing.Point(29, 14)
        Me.cmdVoltar.Name = "cmdVoltar"
        Me.cmdVoltar.Size = New System.Drawing.Size(30, 28)
        Me.cmdVoltar.TabIndex = 14
        Me.cmdVoltar.UseVisualStyleBackColor = True
        '
        'cmdAvancar
        '
        Me.cmdAvancar.Image = CType(resources.GetObject("cmdAvancar.Image"), System.Drawing.Image)
        Me.cmdAvancar.Location = New System.Drawing.Point(65, 14)
        Me.cmdAvancar.Name = "cmdAvancar"
        Me.cmdAvancar.Size = New System.Drawing.Size(30, 28)
        Me.cmdAvancar.TabIndex = 13
        Me.cmdAvancar.UseVisualStyleBackColor = True
        '
        'cmdRetirarMarc
        '
        Me.cmdRetirarMarc.Image = CType(resources.GetObject("cmdRetirarMarc.Image"), System.Drawing.Image)
        Me.cmdRetirarMarc.Location = New System.Drawing.Point(137, 14)
        Me.cmdRetirarMarc.Name = "cmdRetirarMarc"
        Me.cmdRetirarMarc.Size = New System.Drawing.Size(30, 28)
        Me.cmdRetirarMarc.TabIndex = 11
        Me.cmdRetirarMarc.UseVisualStyleBackColor = True
        '
        'cmdAdicionarMarc
        '
        Me.cmdAdicionarMarc.Image = CType(resources.GetObject("cmdAdicionarMarc.Image"), System.Drawing.Image)
        Me.cmdAdicionarMarc.Location = New System.Drawing.Point(101, 14)
        Me.cmdAdicionarMarc.Name = "cmdAdicionarMarc"
        Me.cmdAdicionarMarc.Size = New System.Drawing.Size(30, 28)
        Me.cmdAdicionarMarc.TabIndex = 10
        Me.cmdAdicionarMarc.UseVisualStyleBackColor = True
        '
        'tabEscolhaIC
        '
        Me.tabEscolhaIC.Controls.Add(Me.gbValorIC)
        Me.tabEscolhaIC.Controls.Add(Me.gbProfundidade)
        Me.tabEscolhaIC.Location = New System.Drawing.Point(4, 22)
        Me.tabEscolhaIC.Name = "tabEscolhaIC"
        Me.tabEscolhaIC.Padding = New System.Windows.Forms.Padding(3)
        Me.tabEscolhaIC.Size = New System.Drawing.Size(557, 282)
        Me.tabEscolhaIC.TabIndex = 4
        Me.tabEscolhaIC.Text = "Escolha IC"
        Me.tabEscolhaIC.UseVisualStyleBackColor = True
        '
        'gbValorIC
        '
        Me.gbValorIC.Controls.Add(Me.optMinimo)
        Me.gbValorIC.Controls.Add(Me.optMaximo)
        Me.gbValorIC.Controls.Add(Me.optMedia)
        Me.gbValorIC.Location = New System.Drawing.Point(341, 15)
        Me.gbValorIC.Name = "gbValorIC"
        Me.gbValorIC.Size = New System.Drawing.Size(106, 120)
        Me.gbValorIC.TabIndex = 3
        Me.gbValorIC.TabStop = False
        Me.gbValorIC.Text = "Valor IC"
        '
        'optMinimo
        '
        Me.optMinimo.AutoSize = True
        Me.optMinimo.Location = New System.Drawing.Point(18, 79)
        Me.optMinimo.Name = "optMinimo"
        Me.optMinimo.Size = New System.Drawing.Size(60, 17)
        Me.optMinimo.TabIndex = 2
        Me.optMinimo.TabStop = True
        Me.optMinimo.Text = "Mínimo"
        Me.optMinimo.UseVisualStyleBackColor = True
        '
        'optMaximo
        '
        Me.optMaximo.AutoSize = True
        Me.optMaximo.Location = New System.Drawing.Point(18, 56)
        Me.optMaximo.Name = "optMaximo"
        Me.optMaximo.Size = New System.Drawing.Size(61, 17)
        Me.optMaximo.TabIndex = 1
        Me.optMaximo.TabStop = True
        Me.optMaximo.Text = "Máximo"
        Me.optMaximo.UseVisualStyleBackColor = True
        '
        'optMedia
        '
        Me.optMedia.AutoSize = True
        Me.optMedia.Location = New System.Drawing.Point(18, 33)
        Me.optMedia.Name = "optMedia"
        Me.optMedia.Size = New System.Drawing.Size(54, 17)
        Me.optMedia.TabIndex = 0
        Me.optMedia.TabStop = True
        Me.optMedia.Text = "Média"
        Me.optMedia.UseVisualStyleBackColor = True
        '
        'gbProfundidade
        '
        Me.gbProfundidade.Controls.Add(Me.cmdVerDados)
        Me.gbProfundidade.Controls.Add(Me.lblA)
        Me.gbProfundidade.Controls.Add(Me.lblInter)
        Me.gbProfundidade.Controls.Add(Me.lblValorProfundidade2)
        Me.gbProfundidade.Controls.Add(Me.trbICProfundidade2)
        Me.gbProfundidade.Controls.Add(Me.lblValorProfundidade1)
        Me.gbProfundidade.Controls.Add(Me.trbICProfundidade1)
        Me.gbProfundidade.Controls.Add(Me.gbIntervalomm)
        Me.gbProfundidade.Location = New System.Drawing.Point(6, 15)
        Me.gbProfundidade.Name = "gbProfundidade"
        Me.gbProfundidade.Size = New System.Drawing.Size(329, 236)
        Me.gbProfundidade.TabIndex = 2
        Me.gbProfundidade.TabStop = False
        Me.gbProfundidade.Text = "Profundidade"
        '
        'cmdVerDados
        '
        Me.cmdVerDados.Location = New System.Drawing.Point(216, 116)
        Me.cmdVerDados.Name = "cmdVerDados"
        Me.cmdVerDados.Size = New System.Drawing.Size(77, 26)
        Me.cmdVerDados.TabIndex = 9
        Me.cmdVerDados.Text = "Ver dados"
        Me.cmdVerDados.UseVisualStyleBackColor = True
        '
        'lblA
        '
        Me.lblA.AutoSize = True
        Me.lblA.Location = New System.Drawing.Point(117, 204)
        Me.lblA.Name = "lblA"
        Me.lblA.Size = New System.Drawing.Size(13, 13)
        Me.lblA.TabIndex = 8
        Me.lblA.Text = "a"
        '
        'lblInter
        '
        Me.lblInter.AutoSize = True
        Me.lblInter.Location = New System.Drawing.Point(0, 204)
        Me.lblInter.Name = "lblInter"
        Me.lblInter.Size = New System.Drawing.Size(66, 13)
        Me.lblInter.TabIndex = 7
        Me.lblInter.Text = "Intervalo de:"
        '
        'lblValorProfundidade2
        '
        Me.lblValorProfundidade2.AutoSize = True
        Me.lblValorProfundidade2.Location = New System.Drawing.Point(136, 204)
        Me.lblValorProfundidade2.Name = "lblValorProfundidade2"
        Me.lblValorProfundidade2.Size = New System.Drawing.Size(31, 13)
        Me.lblValorProfundidade2.TabIndex = 6
        Me.lblValorProfundidade2.Text = "Valor"
        '
        'trbICProfundidade2
        '
        Me.trbICProfundidade2.Location = New System.Drawing.Point(139, 19)
        Me.trbICProfundidade2.Name = "trbICProfundidade2"
        Me.trbICProfundidade2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trbICProfundidade2.Size = New System.Drawing.Size(45, 173)
        Me.trbICProfundidade2.TabIndex = 5
        '
        'lblValorProfundidade1
        '
        Me.lblValorProfundidade1.AutoSize = True
        Me.lblValorProfundidade1.Location = New System.Drawing.Point(71, 204)
        Me.lblValorProfundidade1.Name = "lblValorProfundidade1"
        Me.lblValorProfundidade1.Size = New System.Drawing.Size(31, 13)
        Me.lblValorProfundidade1.TabIndex = 3
        Me.lblValorProfundidade1.Text = "Valor"
        '
        'trbICProfundidade1
        '
        Me.trbICProfundidade1.Location = New System.Drawing.Point(74, 19)
        Me.trbICProfundidade1.Name = "trbICProfundidade1"
        Me.trbICProfundidade1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.trbICProfundidade1.Size = New System.Drawing.Size(45, 173)
        Me.trbICProfundidade1.TabIndex = 1
        '
        'gbIntervalomm
        '
        Me.gbIntervalomm.Controls.Add(Me.lblIntervalo)
        Me.gbIntervalomm.Location = New System.Drawing.Point(201, 19)
        Me.gbIntervalomm.Name = "gbIntervalomm"
        Me.gbIntervalomm.Size = New System.Drawing.Size(107, 65)
        Me.gbIntervalomm.TabIndex = 4
        Me.gbIntervalomm.TabStop = False
        Me.gbIntervalomm.Text = "Intervalo mm"
        '
        'lblIntervalo
        '
        Me.lblIntervalo.AutoSize = True
        Me.lblIntervalo.Location = New System.Drawing.Point(22, 28)
        Me.lblIntervalo.Name = "lblIntervalo"
        Me.lblIntervalo.Size = New System.Drawing.Size(51, 13)
        Me.lblIntervalo.TabIndex = 4
        Me.lblIntervalo.Text = "Intervalo "
        '
        'tabPontosOriginais
        '
        Me.tabPontosOriginais.Controls.Add(Me.gdbVisPontosAmostrados)
        Me.tabPontosOriginais.Location = New System.Drawing.Point(4, 22)
        Me.tabPontosOriginais.Name = "tabPontosOriginais"
        Me.tabPontosOriginais.Size = New System.Drawing.Size(557, 282)
        Me.tabPontosOriginais.TabIndex = 5
        Me.tabPontosOriginais.Text = "Pontos Amostrados"
        Me.tabPontosOriginais.UseVisualStyleBackColor = True
        '
        'gdbVisPontosAmostrados
        '
        Me.gdbVisPontosAmostrados.Controls.Add(Me.chkHabPAmostrados)
        Me.gdbVisPontosAmostrados.Controls.Add(Me.cmdPAmostrados)
        Me.gdbVisPontosAmostrados.Controls.Add(Me.picPontosAmostrados)
        Me.gdbVisPontosAmostrados.Location = New System.Drawing.Point(22, 30)
        Me.gdbVisPontosAmostrados.Name = "gdbVisPontosAmostrados"
        Me.gdbVisPontosAmostrados.Size = New System.Drawing.Size(248, 137)
        Me.gdbVisPontosAmostrados.TabIndex = 7
        Me.gdbVisPontosAmostrados.TabStop = False
        Me.gdbVisPontosAmostrados.Text = "Visualizar Pontos Amostrados"
        '
        'chkHabPAmostrados
        '
        Me.chkHabPAmostrados.AutoSize = True
        Me.chkHabPAmostrados.Checked = True
        Me.chkHabPAmostrados.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHabPAmostrados.Location = New System.Drawing.Point(19, 43)
        Me.chkHabPAmostrados.Name = "chkHabPAmostrados"
        Me.chkHabPAmostrados.Size = New System.Drawing.Size(215, 17)
        Me.chkHabPAmostrados.TabIndex = 7
        Me.chkHabPAmostrados.Text = "Habilita Visualização pontos amostrados"
        Me.chkHabPAmostrados.UseVisualStyleBackColor = True
        '
        'cmdPAmostrados
        '
        Me.cmdPAmostrados.Location = New System.Drawing.Point(19, 77)
        Me.cmdPAmostrados.Name = "cmdPAmostrados"
        Me.cmdPAmostrados.Size = New System.Drawing.Size(42, 21)
        Me.cmdPAmostrados.TabIndex = 5
        Me.cmdPAmostrados.Text = "Cor"
        Me.cmdPAmostrados.UseVisualStyleBackColor = True
        '
        'picPontosAmostrados
        '
        Me.picPontosAmostrados.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picPontosAmostrados.Location = New System.Drawing.Point(67, 77)
        Me.picPontosAmostrados.Name = "picPontosAmostrados"
        Me.picPontosAmostrados.Size = New System.Drawing.Size(26, 22)
        Me.picPontosAmostrados.TabIndex = 6
        Me.picPontosAmostrados.TabStop = False
        '
        'tabUnPressao
        '
        Me.tabUnPressao.Controls.Add(Me.gbUnPressao)
        Me.tabUnPressao.Location = New System.Drawing.Point(4, 22)
        Me.tabUnPressao.Name = "tabUnPressao"
        Me.tabUnPressao.Padding = New System.Windows.Forms.Padding(3)
        Me.tabUnPressao.Size = New System.Drawing.Size(557, 282)
        Me.tabUnPressao.TabIndex = 6
        Me.tabUnPressao.Text = "Unidade Pressão"
        Me.tabUnPressao.UseVisualStyleBackColor = True
        '
        'gbUnPressao
        '
        Me.gbUnPressao.Controls.Add(Me.optUnKg)
        Me.gbUnPressao.Controls.Add(Me.optUnMPa)
        Me.gbUnPressao.Location = New System.Drawing.Point(9, 16)
        Me.gbUnPressao.Name = "gbUnPressao"
        Me.gbUnPressao.Size = New System.Drawing.Size(175, 117)
        Me.gbUnPressao.TabIndex = 1
        Me.gbUnPressao.TabStop = False
        Me.gbUnPressao.Text = "Unidade de Pressão:"
        '
        'optUnKg
        '
        Me.optUnKg.AutoSize = True
        Me.optUnKg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnKg.Location = New System.Drawing.Point(20, 69)
        Me.optUnKg.Name = "optUnKg"
        Me.optUnKg.Size = New System.Drawing.Size(73, 17)
        Me.optUnKg.TabIndex = 2
        Me.optUnKg.TabStop = True
        Me.optUnKg.Text = "Kgf/cm2"
        Me.optUnKg.UseVisualStyleBackColor = True
        '
        'optUnMPa
        '
        Me.optUnMPa.AutoSize = True
        Me.optUnMPa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optUnMPa.Location = New System.Drawing.Point(20, 30)
        Me.optUnMPa.Name = "optUnMPa"
        Me.optUnMPa.Size = New System.Drawing.Size(135, 17)
        Me.optUnMPa.TabIndex = 1
        Me.optUnMPa.TabStop = True
        Me.optUnMPa.Text = "MPa (Mega Pascal)"
        Me.optUnMPa.UseVisualStyleBackColor = True
        '
        'tabCoord
        '
        Me.tabCoord.Controls.Add(Me.cmdAtualizar)
        Me.tabCoord.Controls.Add(Me.dgVCoord)
        Me.tabCoord.Location = New System.Drawing.Point(4, 22)
        Me.tabCoord.Name = "tabCoord"
        Me.tabCoord.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCoord.Size = New System.Drawing.Size(557, 282)
        Me.tabCoord.TabIndex = 7
        Me.tabCoord.Text = "Alterar coordenadas"
        Me.tabCoord.UseVisualStyleBackColor = True
        '
        'cmdAtualizar
        '
        Me.cmdAtualizar.Enabled = False
        Me.cmdAtualizar.Location = New System.Drawing.Point(498, 9)
        Me.cmdAtualizar.Name = "cmdAtualizar"
        Me.cmdAtualizar.Size = New System.Drawing.Size(56, 25)
        Me.cmdAtualizar.TabIndex = 2
        Me.cmdAtualizar.Text = "Atualizar"
        Me.cmdAtualizar.UseVisualStyleBackColor = True
        '
        'dgVCoord
        '
        Me.dgVCoord.AllowUserToAddRows = False
        Me.dgVCoord.AllowUserToDeleteRows = False
        Me.dgVCoord.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVCoord.Location = New System.Drawing.Point(8, 9)
        Me.dgVCoord.Name = "dgVCoord"
        Me.dgVCoord.ReadOnly = True
        Me.dgVCoord.Size = New System.Drawing.Size(484, 261)
        Me.dgVCoord.TabIndex = 0
        '
        'cmdOk
        '
        Me.cmdOk.Location = New System.Drawing.Point(474, 317)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(86, 25)
        Me.cmdOk.TabIndex = 1
        Me.cmdOk.Text = "Ok"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT     Range, [Min], [Max], Cor, Habilitado" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         RangesGraficoIsolinhas"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConnection1
        '
        'OleDbConnection1
        '
        Me.OleDbConnection1.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\EvdaVia_Trab.mdb"
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO `RangesGraficoIsolinhas` (`Range`, `Min`, `Max`, `Cor`, `Habilitado`" & _
            ") VALUES (?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConnection1
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Range", System.Data.OleDb.OleDbType.[Numeric], 0, System.Data.ParameterDirection.Input, False, CType(18, Byte), CType(4, Byte), "Range", System.Data.DataRowVersion.Current, Nothing), New System.Data.OleDb.OleDbParameter("Min", System.Data.OleDb.OleDbType.[Double], 0, "Min"), New System.Data.OleDb.OleDbParameter("Max", System.Data.OleDb.OleDbType.[Double], 0, "Max"), New System.Data.OleDb.OleDbParameter("Cor", System.Data.OleDb.OleDbType.VarWChar, 0, "Cor"), New System.Data.OleDb.OleDbParameter("Habilitado", System.Data.OleDb.OleDbType.[Boolean], 0, "Habilitado")})
        '
        'OleDbDataAdapter1
        '
        Me.OleDbDataAdapter1.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDataAdapter1.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDataAdapter1.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "RangesGraficoIsolinhas", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("Range", "Range"), New System.Data.Common.DataColumnMapping("Min", "Min"), New System.Data.Common.DataColumnMapping("Max", "Max"), New System.Data.Common.DataColumnMapping("Cor", "Cor"), New System.Data.Common.DataColumnMapping("Habilitado", "Habilitado")})})
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.DecimalPlaces = 4
        Me.NumericUpDown1.Location = New System.Drawing.Point(150, 19)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(68, 20)
        Me.NumericUpDown1.TabIndex = 15
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.DecimalPlaces = 4
        Me.NumericUpDown2.Location = New System.Drawing.Point(39, 19)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(68, 20)
        Me.NumericUpDown2.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(114, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Max:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Min:"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(227, 19)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(42, 21)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Cor"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.DecimalPlaces = 4
        Me.NumericUpDown3.Location = New System.Drawing.Point(150, 19)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(68, 20)
        Me.NumericUpDown3.TabIndex = 15
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.DecimalPlaces = 4
        Me.NumericUpDown4.Location = New System.Drawing.Point(39, 19)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(68, 20)
        Me.NumericUpDown4.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(114, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Max:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Min:"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(227, 19)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(42, 21)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Cor"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.DecimalPlaces = 4
        Me.NumericUpDown5.Location = New System.Drawing.Point(150, 21)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(68, 20)
        Me.NumericUpDown5.TabIndex = 14
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.DecimalPlaces = 4
        Me.NumericUpDown6.Location = New System.Drawing.Point(39, 21)
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(68, 20)
        Me.NumericUpDown6.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(114, 23)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Max:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Min:"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(227, 19)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(42, 21)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "Cor"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.DecimalPlaces = 4
        Me.NumericUpDown7.Location = New System.Drawing.Point(150, 21)
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(68, 20)
        Me.NumericUpDown7.TabIndex = 9
        '
        'NumericUpDown8
        '
        Me.NumericUpDown8.DecimalPlaces = 4
        Me.NumericUpDown8.Location = New System.Drawing.Point(40, 21)
        Me.NumericUpDown8.Name = "NumericUpDown8"
        Me.NumericUpDown8.Size = New System.Drawing.Size(68, 20)
        Me.NumericUpDown8.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(114, 23)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(30, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Max:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(27, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Min:"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(227, 19)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(42, 21)
        Me.Button6.TabIndex = 3
        Me.Button6.Text = "Cor"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.WindowText
        Me.PictureBox1.Location = New System.Drawing.Point(275, 19)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(26, 22)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.WindowText
        Me.PictureBox2.Location = New System.Drawing.Point(275, 19)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(26, 22)
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.SystemColors.WindowText
        Me.PictureBox3.Location = New System.Drawing.Point(275, 19)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(26, 22)
        Me.PictureBox3.TabIndex = 6
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.SystemColors.WindowText
        Me.PictureBox4.Location = New System.Drawing.Point(275, 19)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(26, 22)
        Me.PictureBox4.TabIndex = 4
        Me.PictureBox4.TabStop = False
        '
        'frmPreference
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(566, 351)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.tabGeral)
        Me.Name = "frmPreference"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Preferência"
        Me.tabGeral.ResumeLayout(False)
        Me.tabPosition.ResumeLayout(False)
        Me.gbPosition.ResumeLayout(False)
        Me.gbPosition.PerformLayout()
        Me.tabRangesIC.ResumeLayout(False)
        Me.tabRangesIC.PerformLayout()
        Me.gbRange4.ResumeLayout(False)
        Me.gbRange4.PerformLayout()
        CType(Me.nUDRange4Max, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nUDRange4Min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColorRange4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbRange3.ResumeLayout(False)
        Me.gbRange3.PerformLayout()
        CType(Me.nUDRange3Max, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nUDRange3Min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColorRange3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbRange2.ResumeLayout(False)
        Me.gbRange2.PerformLayout()
        CType(Me.nUDRange2Max, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nUDRange2Min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColorRange2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbRange1.ResumeLayout(False)
        Me.gbRange1.PerformLayout()
        CType(Me.nUDRange1Max, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nUDRange1Min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picColorRange1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabNumDivXY.ResumeLayout(False)
        Me.gbPVizinhos.ResumeLayout(False)
        Me.gbPVizinhos.PerformLayout()
        CType(Me.nUDMaxVizinhos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDivVisualizar.ResumeLayout(False)
        Me.gbVisNumDivX.ResumeLayout(False)
        CType(Me.nUDDivVisualX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbVisNumDivY.ResumeLayout(False)
        CType(Me.nUDDivVisualY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCalculo.ResumeLayout(False)
        Me.gbInterRange.ResumeLayout(False)
        Me.gbNumDivY.ResumeLayout(False)
        Me.gbNumDivY.PerformLayout()
        CType(Me.nUDNumDivY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbNumDivX.ResumeLayout(False)
        Me.gbNumDivX.PerformLayout()
        CType(Me.nUDNumDivX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMarcadores.ResumeLayout(False)
        Me.tabMarcadores.PerformLayout()
        CType(Me.pictExemplo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMarc1.ResumeLayout(False)
        Me.gbTipoMark.ResumeLayout(False)
        Me.gbTipoMark.PerformLayout()
        CType(Me.picMar1Color, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMarkLong.ResumeLayout(False)
        Me.gbMarkLong.PerformLayout()
        CType(Me.nUDM1LongSegundo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nUDM1LongMinuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nUDM1LongGrau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMarkLatitude.ResumeLayout(False)
        Me.gbMarkLatitude.PerformLayout()
        CType(Me.nUDM1LatSegundo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nUDM1LatMinuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nUDM1LatGrau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEscolhaIC.ResumeLayout(False)
        Me.gbValorIC.ResumeLayout(False)
        Me.gbValorIC.PerformLayout()
        Me.gbProfundidade.ResumeLayout(False)
        Me.gbProfundidade.PerformLayout()
        CType(Me.trbICProfundidade2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trbICProfundidade1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbIntervalomm.ResumeLayout(False)
        Me.gbIntervalomm.PerformLayout()
        Me.tabPontosOriginais.ResumeLayout(False)
        Me.gdbVisPontosAmostrados.ResumeLayout(False)
        Me.gdbVisPontosAmostrados.PerformLayout()
        CType(Me.picPontosAmostrados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUnPressao.ResumeLayout(False)
        Me.gbUnPressao.ResumeLayout(False)
        Me.gbUnPressao.PerformLayout()
        Me.tabCoord.ResumeLayout(False)
        CType(Me.dgVCoord, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
