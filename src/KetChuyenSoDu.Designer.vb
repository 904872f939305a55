<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KetChuyenSoDu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KetChuyenSoDu))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.radTien = New System.Windows.Forms.RadioButton
        Me.radCNPhaiTra = New System.Windows.Forms.RadioButton
        Me.radCNPhaiThu = New System.Windows.Forms.RadioButton
        Me.radTonKhoDK = New System.Windows.Forms.RadioButton
        Me.btnThucHien = New System.Windows.Forms.Button
        Me.dtpNgay = New sg_Controls.sg_DateTimePicker
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnF1
        '
        Me.btnF1.Location = New System.Drawing.Point(485, -1)
        '
        'btnF11
        '
        Me.btnF11.Location = New System.Drawing.Point(462, -1)
        '
        'btnESC
        '
        Me.btnESC.Location = New System.Drawing.Point(409, 156)
        Me.btnESC.Size = New System.Drawing.Size(82, 29)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radTien)
        Me.GroupBox1.Controls.Add(Me.radCNPhaiTra)
        Me.GroupBox1.Controls.Add(Me.radCNPhaiThu)
        Me.GroupBox1.Controls.Add(Me.radTonKhoDK)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 49)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(471, 87)
        Me.GroupBox1.TabIndex = 69
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Chọn loại kết chuyển"
        '
        'radTien
        '
        Me.radTien.AutoSize = True
        Me.radTien.Location = New System.Drawing.Point(14, 58)
        Me.radTien.Name = "radTien"
        Me.radTien.Size = New System.Drawing.Size(155, 20)
        Me.radTien.TabIndex = 3
        Me.radTien.Text = "Kết chuyển số dư tiền"
        Me.radTien.UseVisualStyleBackColor = True
        '
        'radCNPhaiTra
        '
        Me.radCNPhaiTra.AutoSize = True
        Me.radCNPhaiTra.Location = New System.Drawing.Point(224, 58)
        Me.radCNPhaiTra.Name = "radCNPhaiTra"
        Me.radCNPhaiTra.Size = New System.Drawing.Size(229, 20)
        Me.radCNPhaiTra.TabIndex = 2
        Me.radCNPhaiTra.Text = "Kết chuyển số dư công nợ phải trả"
        Me.radCNPhaiTra.UseVisualStyleBackColor = True
        '
        'radCNPhaiThu
        '
        Me.radCNPhaiThu.AutoSize = True
        Me.radCNPhaiThu.Location = New System.Drawing.Point(224, 21)
        Me.radCNPhaiThu.Name = "radCNPhaiThu"
        Me.radCNPhaiThu.Size = New System.Drawing.Size(232, 20)
        Me.radCNPhaiThu.TabIndex = 1
        Me.radCNPhaiThu.Text = "Kết chuyển số dư công nợ phải thu"
        Me.radCNPhaiThu.UseVisualStyleBackColor = True
        '
        'radTonKhoDK
        '
        Me.radTonKhoDK.AutoSize = True
        Me.radTonKhoDK.Checked = True
        Me.radTonKhoDK.Location = New System.Drawing.Point(14, 21)
        Me.radTonKhoDK.Name = "radTonKhoDK"
        Me.radTonKhoDK.Size = New System.Drawing.Size(185, 20)
        Me.radTonKhoDK.TabIndex = 0
        Me.radTonKhoDK.TabStop = True
        Me.radTonKhoDK.Text = "Kết chuyển tồn kho cuối kỳ"
        Me.radTonKhoDK.UseVisualStyleBackColor = True
        '
        'btnThucHien
        '
        Me.btnThucHien.Image = CType(resources.GetObject("btnThucHien.Image"), System.Drawing.Image)
        Me.btnThucHien.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnThucHien.Location = New System.Drawing.Point(193, 156)
        Me.btnThucHien.Name = "btnThucHien"
        Me.btnThucHien.Size = New System.Drawing.Size(92, 29)
        Me.btnThucHien.TabIndex = 4
        Me.btnThucHien.Text = "Thực hiện"
        Me.btnThucHien.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnThucHien.UseVisualStyleBackColor = True
        '
        'dtpNgay
        '
        Me.dtpNgay.aaAcceptNextControl = True
        Me.dtpNgay.aaBorderLine = False
        Me.dtpNgay.aaForeColorLabel = System.Drawing.Color.Black
        Me.dtpNgay.aaLabel = "Ngày kết chuyển"
        Me.dtpNgay.aaLabelWidth = 120
        Me.dtpNgay.aaValue = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.dtpNgay.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.dtpNgay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.dtpNgay.Location = New System.Drawing.Point(20, 12)
        Me.dtpNgay.Name = "dtpNgay"
        Me.dtpNgay.Size = New System.Drawing.Size(240, 24)
        Me.dtpNgay.TabIndex = 5
        '
        'KetChuyenSoDu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(508, 198)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dtpNgay)
        Me.Controls.Add(Me.btnThucHien)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "KetChuyenSoDu"
        Me.Text = "KET CHUYEN SO DU CUOI KY"
        Me.Controls.SetChildIndex(Me.btnThucHien, 0)
        Me.Controls.SetChildIndex(Me.btnESC, 0)
        Me.Controls.SetChildIndex(Me.dtpNgay, 0)
        Me.Controls.SetChildIndex(Me.GroupBox1, 0)
        Me.Controls.SetChildIndex(Me.btnF1, 0)
        Me.Controls.SetChildIndex(Me.btnF11, 0)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radCNPhaiThu As System.Windows.Forms.RadioButton
    Friend WithEvents radTonKhoDK As System.Windows.Forms.RadioButton
    Friend WithEvents radTien As System.Windows.Forms.RadioButton
    Friend WithEvents radCNPhaiTra As System.Windows.Forms.RadioButton
    Friend WithEvents btnThucHien As System.Windows.Forms.Button
    Friend WithEvents dtpNgay As sg_Controls.sg_DateTimePicker
End Class
