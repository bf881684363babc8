<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebBrowser
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Strip = New System.Windows.Forms.ToolStrip
        Me.Strip_txtURL = New System.Windows.Forms.ToolStripTextBox
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.Strip.SuspendLayout()
        Me.SuspendLayout()
        '
        'Strip
        '
        Me.Strip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Strip_txtURL})
        Me.Strip.Name = "Strip"
        '
        'Strip_txtURL
        '
        Me.Strip_txtURL.Name = "Strip_txtURL"
        Me.Strip_txtURL.Size = New System.Drawing.Size(400, 25)
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Name = "WebBrowser1"
        '
        'frmWebBrowser
        '
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.Strip)
        Me.Name = "frmWebBrowser"
        Me.Text = "Web"
        Me.Strip.ResumeLayout(False)
        Me.Strip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
    Friend WithEvents Strip As System.Windows.Forms.ToolStrip
    Friend WithEvents Strip_txtURL As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
End Class
