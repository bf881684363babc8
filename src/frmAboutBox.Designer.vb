<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAboutBox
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAboutBox))
        Me.cmdFechar = New System.Windows.Forms.Button
        Me.lblCopyrights = New System.Windows.Forms.Label
        Me.lblLANNETOR = New System.Windows.Forms.Label
        Me.lblDescricao = New System.Windows.Forms.Label
        Me.lblProductName = New System.Windows.Forms.Label
        Me.lblCompanyProduct = New System.Windows.Forms.Label
        Me.lblPlatform = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblBETA = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdFechar
        '
        Me.cmdFechar.Location = New System.Drawing.Point(417, 279)
        Me.cmdFechar.Name = "cmdFechar"
        Me.cmdFechar.Size = New System.Drawing.Size(70, 24)
        Me.cmdFechar.TabIndex = 0
        Me.cmdFechar.Text = "Fechar"
        Me.cmdFechar.UseVisualStyleBackColor = True
        '
        'lblCopyrights
        '
        Me.lblCopyrights.BackColor = System.Drawing.Color.Transparent
        Me.lblCopyrights.Font = New System.Drawing.Font("BankGothic Lt BT", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyrights.ForeColor = System.Drawing.Color.Snow
        Me.lblCopyrights.Location = New System.Drawing.Point(98, 287)
        Me.lblCopyrights.Name = "lblCopyrights"
        Me.lblCopyrights.Size = New System.Drawing.Size(298, 13)
        Me.lblCopyrights.TabIndex = 19
        Me.lblCopyrights.Text = "Copyright © 2010 - LANNETOR Automação"
        Me.lblCopyrights.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLANNETOR
        '
        Me.lblLANNETOR.BackColor = System.Drawing.Color.Transparent
        Me.lblLANNETOR.Font = New System.Drawing.Font("BankGothic Lt BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLANNETOR.ForeColor = System.Drawing.Color.Snow
        Me.lblLANNETOR.Location = New System.Drawing.Point(195, 9)
        Me.lblLANNETOR.Name = "lblLANNETOR"
        Me.lblLANNETOR.Size = New System.Drawing.Size(282, 18)
        Me.lblLANNETOR.TabIndex = 18
        Me.lblLANNETOR.Text = " Automação Industrial Ltda"
        '
        'lblDescricao
        '
        Me.lblDescricao.BackColor = System.Drawing.Color.Transparent
        Me.lblDescricao.Font = New System.Drawing.Font("BankGothic Lt BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescricao.ForeColor = System.Drawing.Color.Snow
        Me.lblDescricao.Location = New System.Drawing.Point(282, 187)
        Me.lblDescricao.Name = "lblDescricao"
        Me.lblDescricao.Size = New System.Drawing.Size(195, 76)
        Me.lblDescricao.TabIndex = 17
        Me.lblDescricao.Text = "Ferramenta de aquisição e análise gráfica do PNT2000"
        Me.lblDescricao.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblProductName
        '
        Me.lblProductName.BackColor = System.Drawing.Color.Transparent
        Me.lblProductName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProductName.Font = New System.Drawing.Font("BankGothic Lt BT", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName.ForeColor = System.Drawing.Color.Snow
        Me.lblProductName.Location = New System.Drawing.Point(326, 54)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProductName.Size = New System.Drawing.Size(151, 19)
        Me.lblProductName.TabIndex = 16
        Me.lblProductName.Tag = "Product"
        Me.lblProductName.Text = "EvdaVia"
        Me.lblProductName.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCompanyProduct
        '
        Me.lblCompanyProduct.BackColor = System.Drawing.Color.Transparent
        Me.lblCompanyProduct.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCompanyProduct.Font = New System.Drawing.Font("Wide Latin", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyProduct.ForeColor = System.Drawing.Color.Snow
        Me.lblCompanyProduct.Location = New System.Drawing.Point(106, 6)
        Me.lblCompanyProduct.Name = "lblCompanyProduct"
        Me.lblCompanyProduct.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCompanyProduct.Size = New System.Drawing.Size(98, 25)
        Me.lblCompanyProduct.TabIndex = 15
        Me.lblCompanyProduct.Tag = "CompanyProduct"
        Me.lblCompanyProduct.Text = "LANNETOR"
        '
        'lblPlatform
        '
        Me.lblPlatform.BackColor = System.Drawing.Color.Transparent
        Me.lblPlatform.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlatform.Font = New System.Drawing.Font("BankGothic Lt BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlatform.ForeColor = System.Drawing.Color.Snow
        Me.lblPlatform.Location = New System.Drawing.Point(356, 99)
        Me.lblPlatform.Name = "lblPlatform"
        Me.lblPlatform.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlatform.Size = New System.Drawing.Size(121, 53)
        Me.lblPlatform.TabIndex = 14
        Me.lblPlatform.Tag = "Platform"
        Me.lblPlatform.Text = "Windows XP ou Superior"
        Me.lblPlatform.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblVersion.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVersion.Font = New System.Drawing.Font("BankGothic Lt BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Snow
        Me.lblVersion.Location = New System.Drawing.Point(268, 159)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVersion.Size = New System.Drawing.Size(209, 15)
        Me.lblVersion.TabIndex = 13
        Me.lblVersion.Tag = "Version"
        Me.lblVersion.Text = "Versão"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBETA
        '
        Me.lblBETA.BackColor = System.Drawing.Color.Transparent
        Me.lblBETA.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBETA.Font = New System.Drawing.Font("BankGothic Lt BT", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBETA.ForeColor = System.Drawing.Color.Red
        Me.lblBETA.Location = New System.Drawing.Point(192, 43)
        Me.lblBETA.Name = "lblBETA"
        Me.lblBETA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBETA.Size = New System.Drawing.Size(130, 34)
        Me.lblBETA.TabIndex = 20
        Me.lblBETA.Tag = "Product"
        Me.lblBETA.Text = "BETA"
        Me.lblBETA.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'frmAboutBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(489, 306)
        Me.Controls.Add(Me.lblBETA)
        Me.Controls.Add(Me.lblCopyrights)
        Me.Controls.Add(Me.lblLANNETOR)
        Me.Controls.Add(Me.lblDescricao)
        Me.Controls.Add(Me.lblProductName)
        Me.Controls.Add(Me.lblCompanyProduct)
        Me.Controls.Add(Me.lblPlatform)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.cmdFechar)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAboutBox"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EvdaVia"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdFechar As System.Windows.Forms.Button
    Friend WithEvents lblCopyrights As System.Windows.Forms.Label
    Friend WithEvents lblLANNETOR As System.Windows.Forms.Label
    Friend WithEvents lblDescricao As System.Windows.Forms.Label
    Public WithEvents lblProductName As System.Windows.Forms.Label
    Public WithEvents lblCompanyProduct As System.Windows.Forms.Label
    Public WithEvents lblPlatform As System.Windows.Forms.Label
    Public WithEvents lblVersion As System.Windows.Forms.Label
    Public WithEvents lblBETA As System.Windows.Forms.Label
End Class
