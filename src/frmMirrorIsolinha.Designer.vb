<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMirrorIsolinha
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMirrorIsolinha))
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.cmdLimpar = New System.Windows.Forms.Button
        Me.cmdCalcArea = New System.Windows.Forms.Button
        Me.cmdFecharPolig = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.gbCalcArea = New System.Windows.Forms.GroupBox
        Me.lblArea = New System.Windows.Forms.Label
        Me.optCorA = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblComp = New System.Windows.Forms.Label
        Me.optArea = New System.Windows.Forms.RadioButton
        Me.optComprimento = New System.Windows.Forms.RadioButton
        Me.cmdCalcTotalAreas = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdSaveChart = New System.Windows.Forms.Button
        Me.lblPerimetro = New System.Windows.Forms.Label
        Me.gbCalcArea.SuspendLayout()
        Me.optCorA.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdLimpar
        '
        Me.cmdLimpar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLimpar.Location = New System.Drawing.Point(17, 87)
        Me.cmdLimpar.Name = "cmdLimpar"
        Me.cmdLimpar.Size = New System.Drawing.Size(54, 27)
        Me.cmdLimpar.TabIndex = 9
        Me.cmdLimpar.Text = "Limpar"
        Me.cmdLimpar.UseVisualStyleBackColor = True
        '
        'cmdCalcArea
        '
        Me.cmdCalcArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCalcArea.Location = New System.Drawing.Point(17, 54)
        Me.cmdCalcArea.Name = "cmdCalcArea"
        Me.cmdCalcArea.Size = New System.Drawing.Size(54, 27)
        Me.cmdCalcArea.TabIndex = 8
        Me.cmdCalcArea.Text = "Calcular"
        Me.cmdCalcArea.UseVisualStyleBackColor = True
        '
        'cmdFecharPolig
        '
        Me.cmdFecharPolig.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdFecharPolig.Location = New System.Drawing.Point(18, 19)
        Me.cmdFecharPolig.Name = "cmdFecharPolig"
        Me.cmdFecharPolig.Size = New System.Drawing.Size(54, 27)
        Me.cmdFecharPolig.TabIndex = 7
        Me.cmdFecharPolig.Text = "Fechar"
        Me.cmdFecharPolig.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(105, 472)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Y"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 472)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(14, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "X"
        '
        'gbCalcArea
        '
        Me.gbCalcArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCalcArea.Controls.Add(Me.lblPerimetro)
        Me.gbCalcArea.Controls.Add(Me.lblArea)
        Me.gbCalcArea.Controls.Add(Me.cmdLimpar)
        Me.gbCalcArea.Controls.Add(Me.cmdCalcArea)
        Me.gbCalcArea.Controls.Add(Me.cmdFecharPolig)
        Me.gbCalcArea.Location = New System.Drawing.Point(648, 342)
        Me.gbCalcArea.Name = "gbCalcArea"
        Me.gbCalcArea.Size = New System.Drawing.Size(92, 152)
        Me.gbCalcArea.TabIndex = 12
        Me.gbCalcArea.TabStop = False
        Me.gbCalcArea.Text = "Cálculo Área"
        '
        'lblArea
        '
        Me.lblArea.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblArea.AutoSize = True
        Me.lblArea.ForeColor = System.Drawing.Color.Red
        Me.lblArea.Location = New System.Drawing.Point(2, 117)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(29, 13)
        Me.lblArea.TabIndex = 10
        Me.lblArea.Text = "Area"
        '
        'optCorA
        '
        Me.optCorA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.optCorA.Controls.Add(Me.Label3)
        Me.optCorA.Controls.Add(Me.lblComp)
        Me.optCorA.Controls.Add(Me.optArea)
        Me.optCorA.Controls.Add(Me.optComprimento)
        Me.optCorA.Location = New System.Drawing.Point(648, 259)
        Me.optCorA.Name = "optCorA"
        Me.optCorA.Size = New System.Drawing.Size(92, 77)
        Me.optCorA.TabIndex = 13
        Me.optCorA.TabStop = False
        Me.optCorA.Text = "Opções"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(15, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 13)
        Me.Label3.TabIndex = 2
        '
        'lblComp
        '
        Me.lblComp.AutoSize = True
        Me.lblComp.ForeColor = System.Drawing.Color.Red
        Me.lblComp.Location = New System.Drawing.Point(15, 39)
        Me.lblComp.Name = "lblComp"
        Me.lblComp.Size = New System.Drawing.Size(0, 13)
        Me.lblComp.TabIndex = 2
        '
        'optArea
        '
        Me.optArea.AutoSize = True
        Me.optArea.Location = New System.Drawing.Point(5, 54)
        Me.optArea.Name = "optArea"
        Me.optArea.Size = New System.Drawing.Size(47, 17)
        Me.optArea.TabIndex = 1
        Me.optArea.Text = "Área"
        Me.optArea.UseVisualStyleBackColor = True
        '
        'optComprimento
        '
        Me.optComprimento.AutoSize = True
        Me.optComprimento.Checked = True
        Me.optComprimento.Location = New System.Drawing.Point(5, 19)
        Me.optComprimento.Name = "optComprimento"
        Me.optComprimento.Size = New System.Drawing.Size(86, 17)
        Me.optComprimento.TabIndex = 0
        Me.optComprimento.TabStop = True
        Me.optComprimento.Text = "Comprimento"
        Me.optComprimento.UseVisualStyleBackColor = True
        '
        'cmdCalcTotalAreas
        '
        Me.cmdCalcTotalAreas.Location = New System.Drawing.Point(2, 1)
        Me.cmdCalcTotalAreas.Name = "cmdCalcTotalAreas"
        Me.cmdCalcTotalAreas.Size = New System.Drawing.Size(93, 29)
        Me.cmdCalcTotalAreas.TabIndex = 1
        Me.cmdCalcTotalAreas.Text = "Todas as áreas"
        Me.cmdCalcTotalAreas.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.BackgroundImage = CType(resources.GetObject("cmdPrint.BackgroundImage"), System.Drawing.Image)
        Me.cmdPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPrint.Location = New System.Drawing.Point(675, -1)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(34, 31)
        Me.cmdPrint.TabIndex = 1
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdSaveChart
        '
        Me.cmdSaveChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSaveChart.BackgroundImage = CType(resources.GetObject("cmdSaveChart.BackgroundImage"), System.Drawing.Image)
        Me.cmdSaveChart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdSaveChart.Location = New System.Drawing.Point(706, -1)
        Me.cmdSaveChart.Name = "cmdSaveChart"
        Me.cmdSaveChart.Size = New System.Drawing.Size(34, 31)
        Me.cmdSaveChart.TabIndex = 0
        Me.cmdSaveChart.UseVisualStyleBackColor = True
        Me.cmdSaveChart.Visible = False
        '
        'lblPerimetro
        '
        Me.lblPerimetro.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPerimetro.AutoSize = True
        Me.lblPerimetro.ForeColor = System.Drawing.Color.Red
        Me.lblPerimetro.Location = New System.Drawing.Point(2, 136)
        Me.lblPerimetro.Name = "lblPerimetro"
        Me.lblPerimetro.Size = New System.Drawing.Size(53, 13)
        Me.lblPerimetro.TabIndex = 11
        Me.lblPerimetro.Text = "Perímetro"
        '
        'frmMirrorIsolinha
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(741, 494)
        Me.Controls.Add(Me.cmdCalcTotalAreas)
        Me.Controls.Add(Me.optCorA)
        Me.Controls.Add(Me.gbCalcArea)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdSaveChart)
        Me.MaximizeBox = False
        Me.Name = "frmMirrorIsolinha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Espacialização do IC"
        Me.gbCalcArea.ResumeLayout(False)
        Me.gbCalcArea.PerformLayout()
        Me.optCorA.ResumeLayout(False)
        Me.optCorA.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdSaveChart As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents cmdLimpar As System.Windows.Forms.Button
    Friend WithEvents cmdCalcArea As System.Windows.Forms.Button
    Friend WithEvents cmdFecharPolig As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbCalcArea As System.Windows.Forms.GroupBox
    Friend WithEvents lblArea As System.Windows.Forms.Label
    Friend WithEvents optCorA As System.Windows.Forms.GroupBox
    Friend WithEvents optArea As System.Windows.Forms.RadioButton
    Friend WithEvents optComprimento As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblComp As System.Windows.Forms.Label
    Friend WithEvents cmdCalcTotalAreas As System.Windows.Forms.Button
    Friend WithEvents lblPerimetro As System.Windows.Forms.Label
End Class
