<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tulemusaken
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
        Me.koht1 = New System.Windows.Forms.Label()
        Me.koht2 = New System.Windows.Forms.Label()
        Me.koht3 = New System.Windows.Forms.Label()
        Me.koht4 = New System.Windows.Forms.Label()
        Me.sulgenupp = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'koht1
        '
        Me.koht1.AutoSize = True
        Me.koht1.Location = New System.Drawing.Point(15, 24)
        Me.koht1.Name = "koht1"
        Me.koht1.Size = New System.Drawing.Size(0, 13)
        Me.koht1.TabIndex = 0
        '
        'koht2
        '
        Me.koht2.AutoSize = True
        Me.koht2.Location = New System.Drawing.Point(15, 48)
        Me.koht2.Name = "koht2"
        Me.koht2.Size = New System.Drawing.Size(0, 13)
        Me.koht2.TabIndex = 1
        '
        'koht3
        '
        Me.koht3.AutoSize = True
        Me.koht3.Location = New System.Drawing.Point(15, 72)
        Me.koht3.Name = "koht3"
        Me.koht3.Size = New System.Drawing.Size(0, 13)
        Me.koht3.TabIndex = 2
        '
        'koht4
        '
        Me.koht4.AutoSize = True
        Me.koht4.Location = New System.Drawing.Point(15, 96)
        Me.koht4.Name = "koht4"
        Me.koht4.Size = New System.Drawing.Size(0, 13)
        Me.koht4.TabIndex = 3
        '
        'sulgenupp
        '
        Me.sulgenupp.Location = New System.Drawing.Point(45, 142)
        Me.sulgenupp.Name = "sulgenupp"
        Me.sulgenupp.Size = New System.Drawing.Size(75, 23)
        Me.sulgenupp.TabIndex = 4
        Me.sulgenupp.Text = "Sulge"
        Me.sulgenupp.UseVisualStyleBackColor = True
        '
        'Tulemusaken
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(177, 177)
        Me.Controls.Add(Me.sulgenupp)
        Me.Controls.Add(Me.koht4)
        Me.Controls.Add(Me.koht3)
        Me.Controls.Add(Me.koht2)
        Me.Controls.Add(Me.koht1)
        Me.Name = "Tulemusaken"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Tulemus"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents koht1 As System.Windows.Forms.Label
    Friend WithEvents koht2 As System.Windows.Forms.Label
    Friend WithEvents koht3 As System.Windows.Forms.Label
    Friend WithEvents koht4 As System.Windows.Forms.Label
    Friend WithEvents sulgenupp As System.Windows.Forms.Button
End Class
