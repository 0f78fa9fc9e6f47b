<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.labProduct = New System.Windows.Forms.Label
        Me.labVersion = New System.Windows.Forms.Label
        Me.labDescription = New System.Windows.Forms.Label
        Me.buOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'labProduct
        '
        Me.labProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labProduct.ForeColor = System.Drawing.Color.White
        Me.labProduct.Location = New System.Drawing.Point(12, 12)
        Me.labProduct.Name = "labProduct"
        Me.labProduct.Size = New System.Drawing.Size(370, 24)
        Me.labProduct.TabIndex = 0
        '
        'labVersion
        '
        Me.labVersion.ForeColor = System.Drawing.Color.White
        Me.labVersion.Location = New System.Drawing.Point(12, 40)
        Me.labVersion.Name = "labVersion"
        Me.labVersion.Size = New System.Drawing.Size(370, 18)
        Me.labVersion.TabIndex = 1
        '
        'labDescription
        '
        Me.labDescription.ForeColor = System.Drawing.Color.White
        Me.labDescription.Location = New System.Drawing.Point(12, 64)
        Me.labDescription.Name = "labDescription"
        Me.labDescription.Size = New System.Drawing.Size(370, 60)
        Me.labDescription.TabIndex = 2
        '
        'buOK
        '
        Me.buOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.buOK.Location = New System.Drawing.Point(307, 130)
        Me.buOK.Name = "buOK"
        Me.buOK.Size = New System.Drawing.Size(75, 28)
        Me.buOK.TabIndex = 3
        Me.buOK.Text = "OK"
        Me.buOK.UseVisualStyleBackColor = True
        '
        'frmAbout
        '
        Me.AcceptButton = Me.buOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.iconmenu
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(394, 170)
        Me.Controls.Add(Me.labProduct)
        Me.Controls.Add(Me.labVersion)
        Me.Controls.Add(Me.labDescription)
        Me.Controls.Add(Me.buOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents labProduct As System.Windows.Forms.Label
    Friend WithEvents labVersion As System.Windows.Forms.Label
    Friend WithEvents labDescription As System.Windows.Forms.Label
    Friend WithEvents buOK As System.Windows.Forms.Button
End Class
