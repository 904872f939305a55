<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RestoreDL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RestoreDL))
        Me.txtFileName = New sg_Controls.sg_TextBox
        Me.btnNhan = New System.Windows.Forms.Button
        Me.btnChonDD = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'btnF1
        '
        Me.btnF1.Location = New System.Drawing.Point(477, -1)
        '
        'btnF11
        '
        Me.btnF11.Location = New System.Drawing.Point(454, -1)
        '
        'btnESC
        '
        Me.btnESC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnESC.Location = New System.Drawing.Point(249, 95)
        Me.btnESC.Size = New System.Drawing.Size(80, 28)
        Me.btnESC.Text = "Bỏ qua"
        '
        'txtFileName
        '
        Me.txtFileName.aaAcceptNextControl = True
        Me.txtFileName.aaBorderLine = False
        Me.txtFileName.aaCustomFormat = "##,##0.########"
        Me.txtFileName.aaDecimalPoint = False
        Me.txtFileName.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtFileName.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFileName.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtFileName.aaFormatThousands = False
        Me.txtFileName.aaLabel = "Chọn file sao lưu"
        Me.txtFileName.aaLabelSize = 10
        Me.txtFileName.aaLabelWidth = 130
        Me.txtFileName.aaMultiline = False
        Me.txtFileName.aaOnlyNumber = False
        Me.txtFileName.aaReadOnly = False
        Me.txtFileName.aaSelectAllFocus = True
        Me.txtFileName.aaText = ""
        Me.txtFileName.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtFileName.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtFileName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileName.Location = New System.Drawing.Point(1, 38)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(452, 24)
        Me.txtFileName.TabIndex = 69
        '
        'btnNhan
        '
        Me.btnNhan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNhan.Image = CType(resources.GetObject("btnNhan.Image"), System.Drawing.Image)
        Me.btnNhan.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNhan.Location = New System.Drawing.Point(161, 95)
        Me.btnNhan.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNhan.Name = "btnNhan"
        Me.btnNhan.Size = New System.Drawing.Size(80, 28)
        Me.btnNhan.TabIndex = 74
        Me.btnNhan.Tag = "s,l"
        Me.btnNhan.Text = "Chấp nhận"
        Me.btnNhan.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnNhan, "Ctrl + N")
        Me.btnNhan.UseVisualStyleBackColor = True
        '
        'btnChonDD
        '
        Me.btnChonDD.Location = New System.Drawing.Point(459, 39)
        Me.btnChonDD.Name = "btnChonDD"
        Me.btnChonDD.Size = New System.Drawing.Size(30, 23)
        Me.btnChonDD.TabIndex = 73
        Me.btnChonDD.Text = "..."
        Me.btnChonDD.UseVisualStyleBackColor = True
        '
        'RestoreDL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(500, 159)
        Me.Controls.Add(Me.btnNhan)
        Me.Controls.Add(Me.btnChonDD)
        Me.Controls.Add(Me.txtFileName)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "RestoreDL"
        Me.Text = "PHUC HOI DU LIEU"
        Me.Controls.SetChildIndex(Me.btnF1, 0)
        Me.Controls.SetChildIndex(Me.btnF11, 0)
        Me.Controls.SetChildIndex(Me.btnESC, 0)
        Me.Controls.SetChildIndex(Me.txtFileName, 0)
        Me.Controls.SetChildIndex(Me.btnChonDD, 0)
        Me.Controls.SetChildIndex(Me.btnNhan, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtFileName As sg_Controls.sg_TextBox
    Public WithEvents btnNhan As System.Windows.Forms.Button
    Friend WithEvents btnChonDD As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
