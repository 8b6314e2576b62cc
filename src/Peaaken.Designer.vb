<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class peaaken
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(peaaken))
        Me.pilt = New System.Windows.Forms.PictureBox
        Me.veeretanupp = New System.Windows.Forms.Button
        Me.t2ringupilt = New System.Windows.Forms.PictureBox
        Me.seadednupp = New System.Windows.Forms.Button
        Me.avaDialoog = New System.Windows.Forms.OpenFileDialog
        Me.Vastusoige_label = New System.Windows.Forms.Label
        CType(Me.pilt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t2ringupilt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pilt
        '
        Me.pilt.BackColor = System.Drawing.SystemColors.Control
        Me.pilt.Location = New System.Drawing.Point(-1, -1)
        Me.pilt.Name = "pilt"
        Me.pilt.Size = New System.Drawing.Size(757, 567)
        Me.pilt.TabIndex = 1
        Me.pilt.TabStop = False
        '
        'veeretanupp
        '
        Me.veeretanupp.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.veeretanupp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.veeretanupp.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.veeretanupp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.veeretanupp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.veeretanupp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.veeretanupp.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.veeretanupp.Location = New System.Drawing.Point(0, 0)
        Me.veeretanupp.Margin = New System.Windows.Forms.Padding(0)
        Me.veeretanupp.Name = "veeretanupp"
        Me.veeretanupp.Size = New System.Drawing.Size(75, 24)
        Me.veeretanupp.TabIndex = 3
        Me.veeretanupp.Text = "Veereta"
        Me.veeretanupp.UseCompatibleTextRendering = True
        Me.veeretanupp.UseVisualStyleBackColor = False
        '
        't2ringupilt
        '
        Me.t2ringupilt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.t2ringupilt.Location = New System.Drawing.Point(735, 1)
        Me.t2ringupilt.Name = "t2ringupilt"
        Me.t2ringupilt.Size = New System.Drawing.Size(20, 20)
        Me.t2ringupilt.TabIndex = 5
        Me.t2ringupilt.TabStop = False
        '
        'seadednupp
        '
        Me.seadednupp.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.seadednupp.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.seadednupp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.seadednupp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.seadednupp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.seadednupp.Location = New System.Drawing.Point(75, 0)
        Me.seadednupp.Margin = New System.Windows.Forms.Padding(0)
        Me.seadednupp.Name = "seadednupp"
        Me.seadednupp.Size = New System.Drawing.Size(75, 24)
        Me.seadednupp.TabIndex = 6
        Me.seadednupp.Text = "Seaded"
        Me.seadednupp.UseCompatibleTextRendering = True
        Me.seadednupp.UseVisualStyleBackColor = False
        '
        'avaDialoog
        '
        Me.avaDialoog.Filter = "kys|*.kys|Kõik failid|*.*"
        Me.avaDialoog.RestoreDirectory = True
        '
        'Vastusoige_label
        '
        Me.Vastusoige_label.AutoSize = True
        Me.Vastusoige_label.BackColor = System.Drawing.Color.Transparent
        Me.Vastusoige_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 150.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(186, Byte))
        Me.Vastusoige_label.ForeColor = System.Drawing.Color.Green
        Me.Vastusoige_label.Location = New System.Drawing.Point(12, 38)
        Me.Vastusoige_label.Name = "Vastusoige_label"
        Me.Vastusoige_label.Size = New System.Drawing.Size(521, 226)
        Me.Vastusoige_label.TabIndex = 7
        Me.Vastusoige_label.Text = "Õige"
        Me.Vastusoige_label.Visible = False
        '
        'peaaken
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(752, 562)
        Me.Controls.Add(Me.Vastusoige_label)
        Me.Controls.Add(Me.t2ringupilt)
        Me.Controls.Add(Me.seadednupp)
        Me.Controls.Add(Me.veeretanupp)
        Me.Controls.Add(Me.pilt)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "peaaken"
        Me.Text = "Täring"
        CType(Me.pilt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t2ringupilt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pilt As System.Windows.Forms.PictureBox
    Friend WithEvents veeretanupp As System.Windows.Forms.Button
    Friend WithEvents t2ringupilt As System.Windows.Forms.PictureBox
    Friend WithEvents seadednupp As System.Windows.Forms.Button
    Friend WithEvents avaDialoog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Vastusoige_label As System.Windows.Forms.Label
End Class
