<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Seaded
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
        Me.arvlabel = New System.Windows.Forms.Label()
        Me.mangijatearvbox = New System.Windows.Forms.NumericUpDown()
        Me.nimilabel = New System.Windows.Forms.Label()
        Me.nimi1box = New System.Windows.Forms.TextBox()
        Me.nimi2box = New System.Windows.Forms.TextBox()
        Me.nimi3box = New System.Windows.Forms.TextBox()
        Me.nimi4box = New System.Windows.Forms.TextBox()
        Me.faililabel = New System.Windows.Forms.Label()
        Me.kysimustefailbox = New System.Windows.Forms.TextBox()
        Me.valifailnupp = New System.Windows.Forms.Button()
        Me.alustanupp = New System.Windows.Forms.Button()
        CType(Me.mangijatearvbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'arvlabel
        '
        Me.arvlabel.AutoSize = True
        Me.arvlabel.Location = New System.Drawing.Point(12, 15)
        Me.arvlabel.Name = "arvlabel"
        Me.arvlabel.TabIndex = 0
        Me.arvlabel.Text = "Mängijate arv:"
        '
        'mangijatearvbox
        '
        Me.mangijatearvbox.Location = New System.Drawing.Point(110, 13)
        Me.mangijatearvbox.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.mangijatearvbox.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.mangijatearvbox.Name = "mangijatearvbox"
        Me.mangijatearvbox.Size = New System.Drawing.Size(40, 20)
        Me.mangijatearvbox.TabIndex = 1
        Me.mangijatearvbox.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'nimilabel
        '
        Me.nimilabel.AutoSize = True
        Me.nimilabel.Location = New System.Drawing.Point(12, 45)
        Me.nimilabel.Name = "nimilabel"
        Me.nimilabel.TabIndex = 2
        Me.nimilabel.Text = "Mängijate nimed:"
        '
        'nimi1box
        '
        Me.nimi1box.Location = New System.Drawing.Point(110, 42)
        Me.nimi1box.Name = "nimi1box"
        Me.nimi1box.Size = New System.Drawing.Size(150, 20)
        Me.nimi1box.TabIndex = 3
        Me.nimi1box.Text = "Mängija 1"
        '
        'nimi2box
        '
        Me.nimi2box.Location = New System.Drawing.Point(110, 68)
        Me.nimi2box.Name = "nimi2box"
        Me.nimi2box.Size = New System.Drawing.Size(150, 20)
        Me.nimi2box.TabIndex = 4
        Me.nimi2box.Text = "Mängija 2"
        '
        'nimi3box
        '
        Me.nimi3box.Location = New System.Drawing.Point(110, 94)
        Me.nimi3box.Name = "nimi3box"
        Me.nimi3box.Size = New System.Drawing.Size(150, 20)
        Me.nimi3box.TabIndex = 5
        Me.nimi3box.Text = "Mängija 3"
        '
        'nimi4box
        '
        Me.nimi4box.Location = New System.Drawing.Point(110, 120)
        Me.nimi4box.Name = "nimi4box"
        Me.nimi4box.Size = New System.Drawing.Size(150, 20)
        Me.nimi4box.TabIndex = 6
        Me.nimi4box.Text = "Mängija 4"
        '
        'faililabel
        '
        Me.faililabel.AutoSize = True
        Me.faililabel.Location = New System.Drawing.Point(12, 153)
        Me.faililabel.Name = "faililabel"
        Me.faililabel.TabIndex = 7
        Me.faililabel.Text = "Küsimuste fail:"
        '
        'kysimustefailbox
        '
        Me.kysimustefailbox.Location = New System.Drawing.Point(110, 150)
        Me.kysimustefailbox.Name = "kysimustefailbox"
        Me.kysimustefailbox.Size = New System.Drawing.Size(150, 20)
        Me.kysimustefailbox.TabIndex = 8
        '
        'valifailnupp
        '
        Me.valifailnupp.Location = New System.Drawing.Point(266, 148)
        Me.valifailnupp.Name = "valifailnupp"
        Me.valifailnupp.Size = New System.Drawing.Size(30, 23)
        Me.valifailnupp.TabIndex = 9
        Me.valifailnupp.Text = "..."
        Me.valifailnupp.UseVisualStyleBackColor = True
        '
        'alustanupp
        '
        Me.alustanupp.Location = New System.Drawing.Point(110, 185)
        Me.alustanupp.Name = "alustanupp"
        Me.alustanupp.Size = New System.Drawing.Size(75, 23)
        Me.alustanupp.TabIndex = 10
        Me.alustanupp.Text = "Alusta"
        Me.alustanupp.UseVisualStyleBackColor = True
        '
        'Seaded
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(310, 222)
        Me.Controls.Add(Me.alustanupp)
        Me.Controls.Add(Me.valifailnupp)
        Me.Controls.Add(Me.kysimustefailbox)
        Me.Controls.Add(Me.faililabel)
        Me.Controls.Add(Me.nimi4box)
        Me.Controls.Add(Me.nimi3box)
        Me.Controls.Add(Me.nimi2box)
        Me.Controls.Add(Me.nimi1box)
        Me.Controls.Add(Me.nimilabel)
        Me.Controls.Add(Me.mangijatearvbox)
        Me.Controls.Add(Me.arvlabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Seaded"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Seaded"
        CType(Me.mangijatearvbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents arvlabel As System.Windows.Forms.Label
    Friend WithEvents mangijatearvbox As System.Windows.Forms.NumericUpDown
    Friend WithEvents nimilabel As System.Windows.Forms.Label
    Friend WithEvents nimi1box As System.Windows.Forms.TextBox
    Friend WithEvents nimi2box As System.Windows.Forms.TextBox
    Friend WithEvents nimi3box As System.Windows.Forms.TextBox
    Friend WithEvents nimi4box As System.Windows.Forms.TextBox
    Friend WithEvents faililabel As System.Windows.Forms.Label
    Friend WithEvents kysimustefailbox As System.Windows.Forms.TextBox
    Friend WithEvents valifailnupp As System.Windows.Forms.Button
    Friend WithEvents alustanupp As System.Windows.Forms.Button
End Class
