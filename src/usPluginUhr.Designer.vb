Partial Class usPluginUhr
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents tpAnalogUhr As System.Windows.Forms.TabPage
    Friend WithEvents tpDigitalUhr As System.Windows.Forms.TabPage
    Friend WithEvents lblDigitalUhr As System.Windows.Forms.Label
    Friend WithEvents tbcUhren As System.Windows.Forms.TabControl
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents picboxAnalogUhr As System.Windows.Forms.PictureBox
    Private components As System.ComponentModel.IContainer

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tbcUhren = New System.Windows.Forms.TabControl
        Me.tpDigitalUhr = New System.Windows.Forms.TabPage
        Me.lblDigitalUhr = New System.Windows.Forms.Label
        Me.tpAnalogUhr = New System.Windows.Forms.TabPage
        Me.picboxAnalogUhr = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tbcUhren.SuspendLayout()
        Me.tpDigitalUhr.SuspendLayout()
        Me.tpAnalogUhr.SuspendLayout()
        CType(Me.picboxAnalogUhr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbcUhren
        '
        Me.tbcUhren.Controls.Add(Me.tpDigitalUhr)
        Me.tbcUhren.Controls.Add(Me.tpAnalogUhr)
        Me.tbcUhren.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbcUhren.Location = New System.Drawing.Point(0, 0)
        Me.tbcUhren.Multiline = True
        Me.tbcUhren.Name = "tbcUhren"
        Me.tbcUhren.SelectedIndex = 0
        Me.tbcUhren.Size = New System.Drawing.Size(249, 291)
        Me.tbcUhren.TabIndex = 8
        '
        'tpDigitalUhr
        '
        Me.tpDigitalUhr.BackColor = System.Drawing.SystemColors.Control
        Me.tpDigitalUhr.Controls.Add(Me.lblDigitalUhr)
        Me.tpDigitalUhr.Location = New System.Drawing.Point(4, 22)
        Me.tpDigitalUhr.Name = "tpDigitalUhr"
        Me.tpDigitalUhr.Padding = New System.Windows.Forms.Padding(3)
        Me.tpDigitalUhr.Size = New System.Drawing.Size(241, 265)
        Me.tpDigitalUhr.TabIndex = 1
        Me.tpDigitalUhr.Text = "Digitaluhr"
        '
        'lblDigitalUhr
        '
        Me.lblDigitalUhr.BackColor = System.Drawing.SystemColors.Control
        Me.lblDigitalUhr.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDigitalUhr.Font = New System.Drawing.Font("Arial", 55.0!)
        Me.lblDigitalUhr.Location = New System.Drawing.Point(3, 3)
        Me.lblDigitalUhr.Margin = New System.Windows.Forms.Padding(0)
        Me.lblDigitalUhr.Name = "lblDigitalUhr"
        Me.lblDigitalUhr.Size = New System.Drawing.Size(235, 259)
        Me.lblDigitalUhr.TabIndex = 2
        Me.lblDigitalUhr.Text = "xx:xx"
        Me.lblDigitalUhr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpAnalogUhr
        '
        Me.tpAnalogUhr.BackColor = System.Drawing.SystemColors.Control
        Me.tpAnalogUhr.Controls.Add(Me.picboxAnalogUhr)
        Me.tpAnalogUhr.Location = New System.Drawing.Point(4, 22)
        Me.tpAnalogUhr.Name = "tpAnalogUhr"
        Me.tpAnalogUhr.Padding = New System.Windows.Forms.Padding(3)
        Me.tpAnalogUhr.Size = New System.Drawing.Size(241, 265)
        Me.tpAnalogUhr.TabIndex = 0
        Me.tpAnalogUhr.Text = "Analoguhr"
        '
        'picboxAnalogUhr
        '
        Me.picboxAnalogUhr.BackColor = System.Drawing.SystemColors.Control
        Me.picboxAnalogUhr.Location = New System.Drawing.Point(0, 12)
        Me.picboxAnalogUhr.Name = "picboxAnalogUhr"
        Me.picboxAnalogUhr.Size = New System.Drawing.Size(240, 240)
        Me.picboxAnalogUhr.TabIndex = 1
        Me.picboxAnalogUhr.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'usPluginUhr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.tbcUhren)
        Me.Location = New System.Drawing.Point(4, 6)
        Me.Name = "usPluginUhr"
        Me.Size = New System.Drawing.Size(249, 291)
        Me.tbcUhren.ResumeLayout(False)
        Me.tpDigitalUhr.ResumeLayout(False)
        Me.tpAnalogUhr.ResumeLayout(False)
        CType(Me.picboxAnalogUhr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
