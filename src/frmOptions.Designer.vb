<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Me.Option1 = New System.Windows.Forms.RadioButton
        Me.Option2 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.VoiceCB = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.RateSldr = New System.Windows.Forms.TrackBar
        Me.Label3 = New System.Windows.Forms.Label
        Me.VolumeSldr = New System.Windows.Forms.TrackBar
        Me.Label4 = New System.Windows.Forms.Label
        Me.FormatCB = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.AudioOutputCB = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Combo1 = New System.Windows.Forms.ComboBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Check1 = New System.Windows.Forms.CheckBox
        Me.Check2 = New System.Windows.Forms.CheckBox
        Me.CheckBox6 = New System.Windows.Forms.CheckBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.CheckBox5 = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown
        Me.Label8 = New System.Windows.Forms.Label
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown
        Me.Label9 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Label10 = New System.Windows.Forms.Label
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        CType(Me.RateSldr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolumeSldr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Option1
        '
        Me.Option1.Location = New System.Drawing.Point(12, 12)
        Me.Option1.Name = "Option1"
        Me.Option1.Size = New System.Drawing.Size(240, 20)
        Me.Option1.TabIndex = 0
        Me.Option1.Text = "Speak through the character"
        '
        'Option2
        '
        Me.Option2.Location = New System.Drawing.Point(12, 34)
        Me.Option2.Name = "Option2"
        Me.Option2.Size = New System.Drawing.Size(240, 20)
        Me.Option2.TabIndex = 1
        Me.Option2.Text = "Speak through the voice"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Voice"
        '
        'VoiceCB
        '
        Me.VoiceCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VoiceCB.Location = New System.Drawing.Point(12, 80)
        Me.VoiceCB.Name = "VoiceCB"
        Me.VoiceCB.Size = New System.Drawing.Size(240, 21)
        Me.VoiceCB.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 108)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Rate"
        '
        'RateSldr
        '
        Me.RateSldr.Minimum = -10
        Me.RateSldr.Maximum = 10
        Me.RateSldr.Location = New System.Drawing.Point(12, 124)
        Me.RateSldr.Name = "RateSldr"
        Me.RateSldr.Size = New System.Drawing.Size(240, 45)
        Me.RateSldr.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(240, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Volume"
        '
        'VolumeSldr
        '
        Me.VolumeSldr.Maximum = 100
        Me.VolumeSldr.TickFrequency = 10
        Me.VolumeSldr.Value = 100
        Me.VolumeSldr.Location = New System.Drawing.Point(12, 184)
        Me.VolumeSldr.Name = "VolumeSldr"
        Me.VolumeSldr.Size = New System.Drawing.Size(240, 45)
        Me.VolumeSldr.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 228)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(240, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Audio format"
        '
        'FormatCB
        '
        Me.FormatCB.Location = New System.Drawing.Point(12, 246)
        Me.FormatCB.Name = "FormatCB"
        Me.FormatCB.Size = New System.Drawing.Size(240, 21)
        Me.FormatCB.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 274)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(240, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Audio output"
        '
        'AudioOutputCB
        '
        Me.AudioOutputCB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.AudioOutputCB.Location = New System.Drawing.Point(12, 292)
        Me.AudioOutputCB.Name = "AudioOutputCB"
        Me.AudioOutputCB.Size = New System.Drawing.Size(240, 21)
        Me.AudioOutputCB.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(270, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(240, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Character"
        '
        'Combo1
        '
        Me.Combo1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Combo1.Location = New System.Drawing.Point(270, 30)
        Me.Combo1.Name = "Combo1"
        Me.Combo1.Size = New System.Drawing.Size(240, 21)
        Me.Combo1.TabIndex = 13
        '
        'PictureBox1
        '
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(270, 58)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 64)
        Me.PictureBox1.TabIndex = 14
        '
        'Check1
        '
        Me.Check1.Location = New System.Drawing.Point(342, 58)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(180, 20)
        Me.Check1.TabIndex = 15
        Me.Check1.Text = "Show character at start"
        '
        'Check2
        '
        Me.Check2.Location = New System.Drawing.Point(342, 80)
        Me.Check2.Name = "Check2"
        Me.Check2.Size = New System.Drawing.Size(180, 20)
        Me.Check2.TabIndex = 16
        Me.Check2.Text = "Hide character when idle"
        '
        'CheckBox6
        '
        Me.CheckBox6.Location = New System.Drawing.Point(342, 102)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(180, 20)
        Me.CheckBox6.TabIndex = 17
        Me.CheckBox6.Text = "Hide character on idle start"
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(270, 128)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox1.TabIndex = 18
        Me.CheckBox1.Text = "Character sound effects"
        '
        'CheckBox2
        '
        Me.CheckBox2.Location = New System.Drawing.Point(270, 150)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox2.TabIndex = 19
        Me.CheckBox2.Text = "Check today's reminders at start"
        '
        'CheckBox3
        '
        Me.CheckBox3.Location = New System.Drawing.Point(270, 172)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox3.TabIndex = 20
        Me.CheckBox3.Text = "Start hidden"
        '
        'CheckBox4
        '
        Me.CheckBox4.Location = New System.Drawing.Point(270, 194)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox4.TabIndex = 21
        Me.CheckBox4.Text = "Reminder stays until closed"
        '
        'CheckBox5
        '
        Me.CheckBox5.Location = New System.Drawing.Point(270, 216)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(250, 20)
        Me.CheckBox5.TabIndex = 22
        Me.CheckBox5.Text = "Speak reminders"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(270, 246)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 16)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Reminder top"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Maximum = New Decimal(10000)
        Me.NumericUpDown1.Minimum = New Decimal(-10000)
        Me.NumericUpDown1.Location = New System.Drawing.Point(410, 244)
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown1.TabIndex = 24
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(270, 272)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 16)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Reminder left"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Maximum = New Decimal(10000)
        Me.NumericUpDown2.Minimum = New Decimal(-10000)
        Me.NumericUpDown2.Location = New System.Drawing.Point(410, 270)
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown2.TabIndex = 26
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(270, 298)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 16)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Reminder height"
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Maximum = New Decimal(10000)
        Me.NumericUpDown3.Location = New System.Drawing.Point(410, 296)
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown3.TabIndex = 28
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(270, 324)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 16)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Reminder width"
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Maximum = New Decimal(10000)
        Me.NumericUpDown4.Location = New System.Drawing.Point(410, 322)
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown4.TabIndex = 30
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(270, 350)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(130, 16)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "Reminder delay (ms)"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Maximum = New Decimal(600000)
        Me.NumericUpDown5.Increment = New Decimal(100)
        Me.NumericUpDown5.Location = New System.Drawing.Point(410, 348)
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(100, 20)
        Me.NumericUpDown5.TabIndex = 32
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 382)
        Me.Controls.Add(Me.Option1)
        Me.Controls.Add(Me.Option2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.VoiceCB)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.RateSldr)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.VolumeSldr)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.FormatCB)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.AudioOutputCB)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Combo1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Check1)
        Me.Controls.Add(Me.Check2)
        Me.Controls.Add(Me.CheckBox6)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox4)
        Me.Controls.Add(Me.CheckBox5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.NumericUpDown2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.NumericUpDown3)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.NumericUpDown4)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.NumericUpDown5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        CType(Me.RateSldr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VolumeSldr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Option1 As System.Windows.Forms.RadioButton
    Friend WithEvents Option2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents VoiceCB As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RateSldr As System.Windows.Forms.TrackBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents VolumeSldr As System.Windows.Forms.TrackBar
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents FormatCB As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents AudioOutputCB As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Combo1 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Check1 As System.Windows.Forms.CheckBox
    Friend WithEvents Check2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
End Class
