<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Template_4
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent()
        Me.btnF1 = New System.Windows.Forms.Button()
        Me.btnF11 = New System.Windows.Forms.Button()
        Me.btnESC = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnF1
        '
        Me.btnF1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnF1.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.btnF1.Location = New System.Drawing.Point(269, -1)
        Me.btnF1.Name = "btnF1"
        Me.btnF1.Size = New System.Drawing.Size(23, 20)
        Me.btnF1.TabStop = False
        Me.btnF1.Text = "F1"
        '
        'btnF11
        '
        Me.btnF11.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnF11.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.btnF11.Location = New System.Drawing.Point(246, -1)
        Me.btnF11.Name = "btnF11"
        Me.btnF11.Size = New System.Drawing.Size(23, 20)
        Me.btnF11.TabStop = False
        Me.btnF11.Text = "F11"
        '
        'btnESC
        '
        Me.btnESC.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnESC.Location = New System.Drawing.Point(222, 236)
        Me.btnESC.Name = "btnESC"
        Me.btnESC.Size = New System.Drawing.Size(64, 25)
        Me.btnESC.TabIndex = 100
        Me.btnESC.Text = "Thoát"
        '
        'Template_4
        '
        ' None: the screens then set Font mode afresh and are not rescaled; under Mono, whose
        ' Arial 9.75 measures 8x14 rather than their 7x16, they keep their designed sizes.
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.btnF1)
        Me.Controls.Add(Me.btnF11)
        Me.Controls.Add(Me.btnESC)
        Me.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.KeyPreview = True
        Me.Name = "Template_4"
        Me.ResumeLayout(False)
    End Sub

    Public WithEvents btnF1 As System.Windows.Forms.Button
    Public WithEvents btnF11 As System.Windows.Forms.Button
    Public WithEvents btnESC As System.Windows.Forms.Button
End Class
