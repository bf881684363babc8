<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTotalAreasRanges
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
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

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dgAreaTotalRanges = New System.Windows.Forms.DataGridView
        Me.cmdSair = New System.Windows.Forms.Button
        Me.ColRange = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColRangeMin = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColRangeMax = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColArea = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Percentual = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.dgAreaTotalRanges, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgAreaTotalRanges
        '
        Me.dgAreaTotalRanges.AllowUserToAddRows = False
        Me.dgAreaTotalRanges.AllowUserToDeleteRows = False
        Me.dgAreaTotalRanges.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAreaTotalRanges.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColRange, Me.ColCor, Me.ColRangeMin, Me.ColRangeMax, Me.ColArea, Me.Percentual})
        Me.dgAreaTotalRanges.Location = New System.Drawing.Point(3, 35)
        Me.dgAreaTotalRanges.Name = "dgAreaTotalRanges"
        Me.dgAreaTotalRanges.ReadOnly = True
        Me.dgAreaTotalRanges.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgAreaTotalRanges.Size = New System.Drawing.Size(440, 162)
        Me.dgAreaTotalRanges.TabIndex = 0
        '
        'cmdSair
        '
        Me.cmdSair.Location = New System.Drawing.Point(189, 203)
        Me.cmdSair.Name = "cmdSair"
        Me.cmdSair.Size = New System.Drawing.Size(83, 23)
        Me.cmdSair.TabIndex = 1
        Me.cmdSair.Text = "Sair"
        Me.cmdSair.UseVisualStyleBackColor = True
        '
        'ColRange
        '
        Me.ColRange.HeaderText = "Range"
        Me.ColRange.Name = "ColRange"
        Me.ColRange.ReadOnly = True
        Me.ColRange.Width = 50
        '
        'ColCor
        '
        Me.ColCor.HeaderText = "Cor"
        Me.ColCor.Name = "ColCor"
        Me.ColCor.ReadOnly = True
        Me.ColCor.Width = 50
        '
        'ColRangeMin
        '
        Me.ColRangeMin.HeaderText = "Range Min"
        Me.ColRangeMin.Name = "ColRangeMin"
        Me.ColRangeMin.ReadOnly = True
        Me.ColRangeMin.Width = 60
        '
        'ColRangeMax
        '
        Me.ColRangeMax.HeaderText = "Range Max"
        Me.ColRangeMax.Name = "ColRangeMax"
        Me.ColRangeMax.ReadOnly = True
        Me.ColRangeMax.Width = 60
        '
        'ColArea
        '
        Me.ColArea.HeaderText = "Área (m2)"
        Me.ColArea.Name = "ColArea"
        Me.ColArea.ReadOnly = True
        Me.ColArea.Width = 70
        '
        'Percentual
        '
        Me.Percentual.HeaderText = "Área (%)"
        Me.Percentual.Name = "Percentual"
        Me.Percentual.ReadOnly = True
        '
        'frmTotalAreasRanges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 229)
        Me.Controls.Add(Me.cmdSair)
        Me.Controls.Add(Me.dgAreaTotalRanges)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmTotalAreasRanges"
        Me.Text = "Áreas Totais dos Ranges de IC"
        CType(Me.dgAreaTotalRanges, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgAreaTotalRanges As System.Windows.Forms.DataGridView
    Friend WithEvents cmdSair As System.Windows.Forms.Button
    Friend WithEvents ColRange As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColCor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRangeMin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColRangeMax As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColArea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Percentual As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
