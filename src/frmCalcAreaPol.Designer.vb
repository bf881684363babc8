<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalcAreaPol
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdFecharPolig = New System.Windows.Forms.Button
        Me.cmdCalcArea = New System.Windows.Forms.Button
        Me.cmdLimpar = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 355)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(82, 355)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Label2"
        '
        'cmdFecharPolig
        '
        Me.cmdFecharPolig.Location = New System.Drawing.Point(519, 39)
        Me.cmdFecharPolig.Name = "cmdFecharPolig"
        Me.cmdFecharPolig.Size = New System.Drawing.Size(76, 27)
        Me.cmdFecharPolig.TabIndex = 4
        Me.cmdFecharPolig.Text = "Fechar"
        Me.cmdFecharPolig.UseVisualStyleBackColor = True
        '
        'cmdCalcArea
        '
        Me.cmdCalcArea.Location = New System.Drawing.Point(519, 82)
        Me.cmdCalcArea.Name = "cmdCalcArea"
        Me.cmdCalcArea.Size = New System.Drawing.Size(76, 27)
        Me.cmdCalcArea.TabIndex = 5
        Me.cmdCalcArea.Text = "Calcular"
        Me.cmdCalcArea.UseVisualStyleBackColor = True
        '
        'cmdLimpar
        '
        Me.cmdLimpar.Location = New System.Drawing.Point(519, 127)
        Me.cmdLimpar.Name = "cmdLimpar"
        Me.cmdLimpar.Size = New System.Drawing.Size(76, 27)
        Me.cmdLimpar.TabIndex = 6
        Me.cmdLimpar.Text = "Limpar"
        Me.cmdLimpar.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(111, 21)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(391, 285)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'frmCalcAreaPol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 391)
        Me.Controls.Add(Me.cmdLimpar)
        Me.Controls.Add(Me.cmdCalcArea)
        Me.Controls.Add(Me.cmdFecharPolig)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmCalcAreaPol"
        Me.Text = "frmCalcAreaPol"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdFecharPolig As System.Windows.Forms.Button
    Friend WithEvents cmdCalcArea As System.Windows.Forms.Button
    Friend WithEvents cmdLimpar As System.Windows.Forms.Button
End Class
