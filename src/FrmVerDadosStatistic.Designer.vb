<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVerDadosStatistic
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgDados = New System.Windows.Forms.DataGridView
        CType(Me.dgDados, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgDados
        '
        Me.dgDados.AllowUserToAddRows = False
        Me.dgDados.AllowUserToDeleteRows = False
        Me.dgDados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgDados.Name = "dgDados"
        Me.dgDados.ReadOnly = True
        '
        'FrmVerDadosStatistic
        '
        Me.ClientSize = New System.Drawing.Size(640, 400)
        Me.Controls.Add(Me.dgDados)
        Me.Name = "FrmVerDadosStatistic"
        Me.Text = "Dados"
        CType(Me.dgDados, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents dgDados As System.Windows.Forms.DataGridView
End Class
