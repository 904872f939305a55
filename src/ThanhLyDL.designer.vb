<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ThanhLyDL
    Inherits sys_InheritsForm.Template_4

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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ThanhLyDL))
        Me.radThanhLyCT_DK = New System.Windows.Forms.RadioButton
        Me.radThanhLyALL = New System.Windows.Forms.RadioButton
        Me.btnNhan = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.radTLCT = New System.Windows.Forms.RadioButton
        Me.radNhatKy = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'btnF1
        '
        Me.btnF1.Location = New System.Drawing.Point(327, -1)
        '
        'btnF11
        '
        Me.btnF11.Location = New System.Drawing.Point(304, -1)
        '
        'btnESC
        '
        Me.btnESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnESC.Location = New System.Drawing.Point(164, 173)
        Me.btnESC.Size = New System.Drawing.Size(80, 28)
        Me.btnESC.Text = "Bỏ qua"
        '
        'radThanhLyCT_DK
        '
        Me.radThanhLyCT_DK.AutoSize = True
        Me.radThanhLyCT_DK.Checked = True
        Me.radThanhLyCT_DK.Location = New System.Drawing.Point(56, 61)
        Me.radThanhLyCT_DK.Name = "radThanhLyCT_DK"
        Me.radThanhLyCT_DK.Size = New System.Drawing.Size(270, 20)
        Me.radThanhLyCT_DK.TabIndex = 69
        Me.radThanhLyCT_DK.TabStop = True
        Me.radThanhLyCT_DK.Text = "Thanh lý các chứng từ phát sinh + đầu kỳ"
        Me.radThanhLyCT_DK.UseVisualStyleBackColor = True
        '
        'radThanhLyALL
        '
        Me.radThanhLyALL.AutoSize = True
        Me.radThanhLyALL.Location = New System.Drawing.Point(56, 96)
        Me.radThanhLyALL.Name = "radThanhLyALL"
        Me.radThanhLyALL.Size = New System.Drawing.Size(112, 20)
        Me.radThanhLyALL.TabIndex = 70
        Me.radThanhLyALL.Text = "Thanh lý tất cả"
        Me.radThanhLyALL.UseVisualStyleBackColor = True
        '
        'btnNhan
        '
        Me.btnNhan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNhan.Image = CType(resources.GetObject("btnNhan.Image"), System.Drawing.Image)
        Me.btnNhan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNhan.Location = New System.Drawing.Point(72, 173)
        Me.btnNhan.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNhan.Name = "btnNhan"
        Me.btnNhan.Size = New System.Drawing.Size(80, 28)
        Me.btnNhan.TabIndex = 71
        Me.btnNhan.Tag = "s,l"
        Me.btnNhan.Text = "Chấp nhận"
        Me.btnNhan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnNhan, "Ctrl + N")
        Me.btnNhan.UseVisualStyleBackColor = True
        '
        'radTLCT
        '
        Me.radTLCT.AutoSize = True
        Me.radTLCT.Location = New System.Drawing.Point(56, 26)
        Me.radTLCT.Name = "radTLCT"
        Me.radTLCT.Size = New System.Drawing.Size(215, 20)
        Me.radTLCT.TabIndex = 72
        Me.radTLCT.Text = "Thanh lý các chứng từ phát sinh"
        Me.radTLCT.UseVisualStyleBackColor = True
        '
        'radNhatKy
        '
        Me.radNhatKy.AutoSize = True
        Me.radNhatKy.Location = New System.Drawing.Point(56, 134)
        Me.radNhatKy.Name = "radNhatKy"
        Me.radNhatKy.Size = New System.Drawing.Size(262, 20)
        Me.radNhatKy.TabIndex = 73
        Me.radNhatKy.Text = "Thanh lý nhật ký các chứng từ phát sinh"
        Me.radNhatKy.UseVisualStyleBackColor = True
        '
        'ThanhLyDL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(350, 246)
        Me.Controls.Add(Me.radNhatKy)
        Me.Controls.Add(Me.radTLCT)
        Me.Controls.Add(Me.btnNhan)
        Me.Controls.Add(Me.radThanhLyCT_DK)
        Me.Controls.Add(Me.radThanhLyALL)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ThanhLyDL"
        Me.Text = "THANH LY DU LIEU"
        Me.Controls.SetChildIndex(Me.btnESC, 0)
        Me.Controls.SetChildIndex(Me.radThanhLyALL, 0)
        Me.Controls.SetChildIndex(Me.radThanhLyCT_DK, 0)
        Me.Controls.SetChildIndex(Me.btnF1, 0)
        Me.Controls.SetChildIndex(Me.btnF11, 0)
        Me.Controls.SetChildIndex(Me.btnNhan, 0)
        Me.Controls.SetChildIndex(Me.radTLCT, 0)
        Me.Controls.SetChildIndex(Me.radNhatKy, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents radThanhLyCT_DK As System.Windows.Forms.RadioButton
    Friend WithEvents radThanhLyALL As System.Windows.Forms.RadioButton
    Public WithEvents btnNhan As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents radTLCT As System.Windows.Forms.RadioButton
    Friend WithEvents radNhatKy As System.Windows.Forms.RadioButton
End Class
