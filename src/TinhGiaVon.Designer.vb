<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TinhGiaVon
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TinhGiaVon))
        Me.Label1 = New System.Windows.Forms.Label
        Me.numNam = New System.Windows.Forms.NumericUpDown
        Me.numDenThang = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.numTuThang = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnTinh = New System.Windows.Forms.Button
        CType(Me.numNam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDenThang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTuThang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnF1
        '
        Me.btnF1.Location = New System.Drawing.Point(312, -1)
        '
        'btnF11
        '
        Me.btnF11.Location = New System.Drawing.Point(289, -1)
        '
        'btnESC
        '
        Me.btnESC.Location = New System.Drawing.Point(259, 123)
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(72, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 22)
        Me.Label1.TabIndex = 69
        Me.Label1.Text = "Năm"
        '
        'numNam
        '
        Me.numNam.Location = New System.Drawing.Point(159, 27)
        Me.numNam.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.numNam.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.numNam.Name = "numNam"
        Me.numNam.Size = New System.Drawing.Size(97, 22)
        Me.numNam.TabIndex = 70
        Me.numNam.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'numDenThang
        '
        Me.numDenThang.Location = New System.Drawing.Point(159, 83)
        Me.numDenThang.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.numDenThang.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDenThang.Name = "numDenThang"
        Me.numDenThang.Size = New System.Drawing.Size(97, 22)
        Me.numDenThang.TabIndex = 72
        Me.numDenThang.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Location = New System.Drawing.Point(72, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 22)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "Đến tháng"
        '
        'numTuThang
        '
        Me.numTuThang.Location = New System.Drawing.Point(159, 55)
        Me.numTuThang.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.numTuThang.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTuThang.Name = "numTuThang"
        Me.numTuThang.Size = New System.Drawing.Size(97, 22)
        Me.numTuThang.TabIndex = 74
        Me.numTuThang.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Location = New System.Drawing.Point(72, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 22)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Từ tháng"
        '
        'btnTinh
        '
        Me.btnTinh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnTinh.Image = CType(resources.GetObject("btnTinh.Image"), System.Drawing.Image)
        Me.btnTinh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTinh.Location = New System.Drawing.Point(176, 123)
        Me.btnTinh.Name = "btnTinh"
        Me.btnTinh.Size = New System.Drawing.Size(64, 25)
        Me.btnTinh.TabIndex = 75
        Me.btnTinh.Text = "Tính"
        Me.btnTinh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnTinh.UseVisualStyleBackColor = True
        '
        'TinhGiaVon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(335, 160)
        Me.Controls.Add(Me.btnTinh)
        Me.Controls.Add(Me.numTuThang)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.numDenThang)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.numNam)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "TinhGiaVon"
        Me.Text = "TINH GIA VON"
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.numNam, 0)
        Me.Controls.SetChildIndex(Me.btnF1, 0)
        Me.Controls.SetChildIndex(Me.btnF11, 0)
        Me.Controls.SetChildIndex(Me.btnESC, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        Me.Controls.SetChildIndex(Me.numDenThang, 0)
        Me.Controls.SetChildIndex(Me.Label3, 0)
        Me.Controls.SetChildIndex(Me.numTuThang, 0)
        Me.Controls.SetChildIndex(Me.btnTinh, 0)
        CType(Me.numNam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDenThang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTuThang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numNam As System.Windows.Forms.NumericUpDown
    Friend WithEvents numDenThang As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numTuThang As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnTinh As System.Windows.Forms.Button
End Class
