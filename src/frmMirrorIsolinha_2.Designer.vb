<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMirrorIsolinha_2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMirrorIsolinha_2))
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdSaveChart = New System.Windows.Forms.Button
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.cmdClipBoard = New System.Windows.Forms.Button
        Me.cmdCalcTotalAreas = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.BackgroundImage = CType(resources.GetObject("cmdPrint.BackgroundImage"), System.Drawing.Image)
        Me.cmdPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPrint.Location = New System.Drawing.Point(658, 2)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(34, 31)
        Me.cmdPrint.TabIndex = 3
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdSaveChart
        '
        Me.cmdSaveChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSaveChart.BackgroundImage = CType(resources.GetObject("cmdSaveChart.BackgroundImage"), System.Drawing.Image)
        Me.cmdSaveChart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdSaveChart.Location = New System.Drawing.Point(689, 2)
        Me.cmdSaveChart.Name = "cmdSaveChart"
        Me.cmdSaveChart.Size = New System.Drawing.Size(34, 31)
        Me.cmdSaveChart.TabIndex = 2
        Me.cmdSaveChart.UseVisualStyleBackColor = True
        '
        'PrintDocument1
        '
        '
        'cmdClipBoard
        '
        Me.cmdClipBoard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClipBoard.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdClipBoard.Location = New System.Drawing.Point(625, 2)
        Me.cmdClipBoard.Name = "cmdClipBoard"
        Me.cmdClipBoard.Size = New System.Drawing.Size(34, 31)
        Me.cmdClipBoard.TabIndex = 4
        Me.cmdClipBoard.UseVisualStyleBackColor = True
        '
        'cmdCalcTotalAreas
        '
        Me.cmdCalcTotalAreas.Location = New System.Drawing.Point(3, 2)
        Me.cmdCalcTotalAreas.Name = "cmdCalcTotalAreas"
        Me.cmdCalcTotalAreas.Size = New System.Drawing.Size(93, 29)
        Me.cmdCalcTotalAreas.TabIndex = 5
        Me.cmdCalcTotalAreas.Text = "Todas as áreas"
        Me.cmdCalcTotalAreas.UseVisualStyleBackColor = True
        '
        'frmMirrorIsolinha_2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 488)
        Me.Controls.Add(Me.cmdCalcTotalAreas)
        Me.Controls.Add(Me.cmdClipBoard)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdSaveChart)
        Me.Name = "frmMirrorIsolinha_2"
        Me.Text = "Espacialização do IC"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdSaveChart As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents cmdClipBoard As System.Windows.Forms.Button
    Friend WithEvents cmdCalcTotalAreas As System.Windows.Forms.Button
End Class
