<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActivation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActivation))
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.labDiscription = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.buActivate = New System.Windows.Forms.Button
        Me.buClose = New System.Windows.Forms.Button
        Me.txtActivationNumber = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 148)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(68, 16)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Buy Now"
        '
        'labDiscription
        '
        Me.labDiscription.BackColor = System.Drawing.Color.Transparent
        Me.labDiscription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDiscription.ForeColor = System.Drawing.Color.White
        Me.labDiscription.Location = New System.Drawing.Point(9, 9)
        Me.labDiscription.Name = "labDiscription"
        Me.labDiscription.Size = New System.Drawing.Size(370, 76)
        Me.labDiscription.TabIndex = 1
        Me.labDiscription.Text = "Text You want here!"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(9, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 15)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Activation Number"
        '
        'buActivate
        '
        Me.buActivate.Location = New System.Drawing.Point(239, 140)
        Me.buActivate.Name = "buActivate"
        Me.buActivate.Size = New System.Drawing.Size(75, 32)
        Me.buActivate.TabIndex = 3
        Me.buActivate.Text = "Activate"
        Me.buActivate.UseVisualStyleBackColor = True
        '
        'buClose
        '
        Me.buClose.Location = New System.Drawing.Point(320, 140)
        Me.buClose.Name = "buClose"
        Me.buClose.Size = New System.Drawing.Size(75, 32)
        Me.buClose.TabIndex = 4
        Me.buClose.Text = "Close"
        Me.buClose.UseVisualStyleBackColor = True
        '
        'txtActivationNumber
        '
        Me.txtActivationNumber.Location = New System.Drawing.Point(12, 111)
        Me.txtActivationNumber.MaxLength = 16
        Me.txtActivationNumber.Name = "txtActivationNumber"
        Me.txtActivationNumber.Size = New System.Drawing.Size(194, 20)
        Me.txtActivationNumber.TabIndex = 5
        '
        'frmActivation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.iconmenu
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(407, 185)
        Me.Controls.Add(Me.txtActivationNumber)
        Me.Controls.Add(Me.buClose)
        Me.Controls.Add(Me.buActivate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.labDiscription)
        Me.Controls.Add(Me.LinkLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmActivation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents labDiscription As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents buActivate As System.Windows.Forms.Button
    Friend WithEvents buClose As System.Windows.Forms.Button
    Friend WithEvents txtActivationNumber As System.Windows.Forms.TextBox
End Class
