<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kysimuseaken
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
        Me.kysimuslabel = New System.Windows.Forms.Label
        Me.vastus1label = New System.Windows.Forms.Label
        Me.vastus2label = New System.Windows.Forms.Label
        Me.vastus3label = New System.Windows.Forms.Label
        Me.vastus4label = New System.Windows.Forms.Label
        Me.Oigelabel = New System.Windows.Forms.Label
        Me.Valelabel = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'kysimuslabel
        '
        Me.kysimuslabel.AutoSize = True
        Me.kysimuslabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 32.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.kysimuslabel.ForeColor = System.Drawing.Color.Navy
        Me.kysimuslabel.Location = New System.Drawing.Point(12, 9)
        Me.kysimuslabel.Name = "kysimuslabel"
        Me.kysimuslabel.Size = New System.Drawing.Size(469, 51)
        Me.kysimuslabel.TabIndex = 0
        Me.kysimuslabel.Text = "Mis aastal leiutati kala"
        '
        'vastus1label
        '
        Me.vastus1label.AutoSize = True
        Me.vastus1label.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.vastus1label.Location = New System.Drawing.Point(29, 98)
        Me.vastus1label.Name = "vastus1label"
        Me.vastus1label.Size = New System.Drawing.Size(132, 37)
        Me.vastus1label.TabIndex = 2
        Me.vastus1label.Text = "Vastus1"
        '
        'vastus2label
        '
        Me.vastus2label.AutoSize = True
        Me.vastus2label.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.vastus2label.Location = New System.Drawing.Point(29, 198)
        Me.vastus2label.Name = "vastus2label"
        Me.vastus2label.Size = New System.Drawing.Size(134, 37)
        Me.vastus2label.TabIndex = 3
        Me.vastus2label.Text = "Vastus2"
        '
        'vastus3label
        '
        Me.vastus3label.AutoSize = True
        Me.vastus3label.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.vastus3label.Location = New System.Drawing.Point(29, 298)
        Me.vastus3label.Name = "vastus3label"
        Me.vastus3label.Size = New System.Drawing.Size(134, 37)
        Me.vastus3label.TabIndex = 4
        Me.vastus3label.Text = "Vastus3"
        '
        'vastus4label
        '
        Me.vastus4label.AutoSize = True
        Me.vastus4label.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.vastus4label.Location = New System.Drawing.Point(29, 397)
        Me.vastus4label.Name = "vastus4label"
        Me.vastus4label.Size = New System.Drawing.Size(134, 37)
        Me.vastus4label.TabIndex = 5
        Me.vastus4label.Text = "Vastus4"
        '
        'Oigelabel
        '
        Me.Oigelabel.AutoSize = True
        Me.Oigelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.Oigelabel.Location = New System.Drawing.Point(66, 507)
        Me.Oigelabel.Name = "Oigelabel"
        Me.Oigelabel.Size = New System.Drawing.Size(37, 13)
        Me.Oigelabel.TabIndex = 6
        Me.Oigelabel.Text = "Õige:"
        '
        'Valelabel
        '
        Me.Valelabel.AutoSize = True
        Me.Valelabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.Valelabel.Location = New System.Drawing.Point(66, 535)
        Me.Valelabel.Name = "Valelabel"
        Me.Valelabel.Size = New System.Drawing.Size(36, 13)
        Me.Valelabel.TabIndex = 7
        Me.Valelabel.Text = "Vale:"
        '
        'Kysimuseaken
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(758, 569)
        Me.ControlBox = False
        Me.Controls.Add(Me.Valelabel)
        Me.Controls.Add(Me.Oigelabel)
        Me.Controls.Add(Me.vastus4label)
        Me.Controls.Add(Me.vastus3label)
        Me.Controls.Add(Me.vastus2label)
        Me.Controls.Add(Me.vastus1label)
        Me.Controls.Add(Me.kysimuslabel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Kysimuseaken"
        Me.Opacity = 0.99
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Form3"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents kysimuslabel As System.Windows.Forms.Label
    Friend WithEvents vastus1label As System.Windows.Forms.Label
    Friend WithEvents vastus2label As System.Windows.Forms.Label
    Friend WithEvents vastus3label As System.Windows.Forms.Label
    Friend WithEvents vastus4label As System.Windows.Forms.Label
    Friend WithEvents Oigelabel As System.Windows.Forms.Label
    Friend WithEvents Valelabel As System.Windows.Forms.Label
End Class
