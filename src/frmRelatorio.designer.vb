<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRelatorio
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
        Me.crpViewer = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.cmbSelect = New System.Windows.Forms.ComboBox
        Me.exportByType = New System.Windows.Forms.Button
        Me.exportTypesList = New System.Windows.Forms.ComboBox
        Me.message = New System.Windows.Forms.Label
        Me.crpAmostragem1 = New EvdaVia.crpAmostragem
        Me.SuspendLayout()
        '
        'crpViewer
        '
        Me.crpViewer.ActiveViewIndex = 0
        Me.crpViewer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.crpViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.crpViewer.Location = New System.Drawing.Point(0, 0)
        Me.crpViewer.Name = "crpViewer"
        Me.crpViewer.ReportSource = Me.crpAmostragem1
        Me.crpViewer.Size = New System.Drawing.Size(824, 432)
        Me.crpViewer.TabIndex = 0
        '
        'cmbSelect
        '
        Me.cmbSelect.FormattingEnabled = True
        Me.cmbSelect.Items.AddRange(New Object() {"Amostragens", "Aquisições"})
        Me.cmbSelect.Location = New System.Drawing.Point(392, 4)
        Me.cmbSelect.Name = "cmbSelect"
        Me.cmbSelect.Size = New System.Drawing.Size(152, 21)
        Me.cmbSelect.TabIndex = 1
        '
        'exportByType
        '
        Me.exportByType.Location = New System.Drawing.Point(422, 188)
        Me.exportByType.Name = "exportByType"
        Me.exportByType.Size = New System.Drawing.Size(75, 23)
        Me.exportByType.TabIndex = 3
        Me.exportByType.Text = "Export"
        Me.exportByType.UseVisualStyleBackColor = True
        Me.exportByType.Visible = False
        '
        'exportTypesList
        '
        Me.exportTypesList.FormattingEnabled = True
        Me.exportTypesList.Location = New System.Drawing.Point(273, 190)
        Me.exportTypesList.Name = "exportTypesList"
        Me.exportTypesList.Size = New System.Drawing.Size(121, 21)
        Me.exportTypesList.TabIndex = 4
        Me.exportTypesList.Visible = False
        '
        'message
        '
        Me.message.AutoSize = True
        Me.message.Location = New System.Drawing.Point(460, 138)
        Me.message.Name = "message"
        Me.message.Size = New System.Drawing.Size(49, 13)
        Me.message.TabIndex = 5
        Me.message.Text = "message"
        Me.message.Visible = False
        '
        'frmRelatorio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(824, 432)
        Me.Controls.Add(Me.message)
        Me.Controls.Add(Me.exportTypesList)
        Me.Controls.Add(Me.exportByType)
        Me.Controls.Add(Me.cmbSelect)
        Me.Controls.Add(Me.crpViewer)
        Me.Name = "frmRelatorio"
        Me.Text = "Relatório"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents crpViewer As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents cmbSelect As System.Windows.Forms.ComboBox
    Friend WithEvents exportByType As System.Windows.Forms.Button
    Friend WithEvents exportTypesList As System.Windows.Forms.ComboBox
    Friend WithEvents message As System.Windows.Forms.Label
    Friend WithEvents crpAmostragem1 As EvdaVia.crpAmostragem
End Class
