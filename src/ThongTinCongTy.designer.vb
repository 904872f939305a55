<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ThongTinCongTy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ThongTinCongTy))
        Me.txtCompany = New sg_Controls.sg_TextBox
        Me.txtAddress = New sg_Controls.sg_TextBox
        Me.txtTel = New sg_Controls.sg_TextBox
        Me.txtMST = New sg_Controls.sg_TextBox
        Me.txtSoTKNH = New sg_Controls.sg_TextBox
        Me.txtTenNganHang = New sg_Controls.sg_TextBox
        Me.txtFont = New sg_Controls.sg_TextBox
        Me.txtSize = New sg_Controls.sg_TextBox
        Me.btnChonFont = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnF4 = New System.Windows.Forms.Button
        Me.dlg_Font = New System.Windows.Forms.FontDialog
        Me.txtDonViKinhDoanh = New sg_Controls.sg_TextBox
        Me.SuspendLayout()
        '
        'btnF1
        '
        Me.btnF1.Location = New System.Drawing.Point(469, -1)
        '
        'btnF11
        '
        Me.btnF11.Location = New System.Drawing.Point(446, -1)
        '
        'btnESC
        '
        Me.btnESC.Location = New System.Drawing.Point(422, 216)
        '
        'txtCompany
        '
        Me.txtCompany.aaAcceptNextControl = True
        Me.txtCompany.aaBorderLine = False
        Me.txtCompany.aaCustomFormat = "##,##0.########"
        Me.txtCompany.aaDecimalPoint = False
        Me.txtCompany.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtCompany.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompany.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtCompany.aaFormatThousands = False
        Me.txtCompany.aaLabel = "Tên công ty"
        Me.txtCompany.aaLabelSize = 9
        Me.txtCompany.aaLabelWidth = 100
        Me.txtCompany.aaMultiline = False
        Me.txtCompany.aaOnlyNumber = False
        Me.txtCompany.aaReadOnly = False
        Me.txtCompany.aaSelectAllFocus = True
        Me.txtCompany.aaText = ""
        Me.txtCompany.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtCompany.aaVisibleText = True
        Me.txtCompany.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompany.Location = New System.Drawing.Point(22, 8)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(445, 24)
        Me.txtCompany.TabIndex = 0
        '
        'txtAddress
        '
        Me.txtAddress.aaAcceptNextControl = True
        Me.txtAddress.aaBorderLine = False
        Me.txtAddress.aaCustomFormat = "##,##0.########"
        Me.txtAddress.aaDecimalPoint = False
        Me.txtAddress.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtAddress.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddress.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtAddress.aaFormatThousands = False
        Me.txtAddress.aaLabel = "Địa chỉ"
        Me.txtAddress.aaLabelSize = 9
        Me.txtAddress.aaLabelWidth = 100
        Me.txtAddress.aaMultiline = False
        Me.txtAddress.aaOnlyNumber = False
        Me.txtAddress.aaReadOnly = False
        Me.txtAddress.aaSelectAllFocus = True
        Me.txtAddress.aaText = ""
        Me.txtAddress.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtAddress.aaVisibleText = True
        Me.txtAddress.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(22, 54)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(445, 24)
        Me.txtAddress.TabIndex = 2
        '
        'txtTel
        '
        Me.txtTel.aaAcceptNextControl = True
        Me.txtTel.aaBorderLine = False
        Me.txtTel.aaCustomFormat = "##,##0.########"
        Me.txtTel.aaDecimalPoint = False
        Me.txtTel.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtTel.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTel.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtTel.aaFormatThousands = False
        Me.txtTel.aaLabel = "Điện thoại"
        Me.txtTel.aaLabelSize = 9
        Me.txtTel.aaLabelWidth = 100
        Me.txtTel.aaMultiline = False
        Me.txtTel.aaOnlyNumber = False
        Me.txtTel.aaReadOnly = False
        Me.txtTel.aaSelectAllFocus = True
        Me.txtTel.aaText = ""
        Me.txtTel.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtTel.aaVisibleText = True
        Me.txtTel.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtTel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTel.Location = New System.Drawing.Point(22, 77)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.Size = New System.Drawing.Size(445, 24)
        Me.txtTel.TabIndex = 3
        '
        'txtMST
        '
        Me.txtMST.aaAcceptNextControl = True
        Me.txtMST.aaBorderLine = False
        Me.txtMST.aaCustomFormat = "##,##0.########"
        Me.txtMST.aaDecimalPoint = False
        Me.txtMST.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtMST.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMST.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtMST.aaFormatThousands = False
        Me.txtMST.aaLabel = "Mã số thuế"
        Me.txtMST.aaLabelSize = 9
        Me.txtMST.aaLabelWidth = 100
        Me.txtMST.aaMultiline = False
        Me.txtMST.aaOnlyNumber = False
        Me.txtMST.aaReadOnly = False
        Me.txtMST.aaSelectAllFocus = True
        Me.txtMST.aaText = ""
        Me.txtMST.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtMST.aaVisibleText = True
        Me.txtMST.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtMST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMST.Location = New System.Drawing.Point(22, 100)
        Me.txtMST.Name = "txtMST"
        Me.txtMST.Size = New System.Drawing.Size(445, 24)
        Me.txtMST.TabIndex = 4
        '
        'txtSoTKNH
        '
        Me.txtSoTKNH.aaAcceptNextControl = True
        Me.txtSoTKNH.aaBorderLine = False
        Me.txtSoTKNH.aaCustomFormat = "##,##0.########"
        Me.txtSoTKNH.aaDecimalPoint = False
        Me.txtSoTKNH.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtSoTKNH.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSoTKNH.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtSoTKNH.aaFormatThousands = False
        Me.txtSoTKNH.aaLabel = "Số tài khoản"
        Me.txtSoTKNH.aaLabelSize = 9
        Me.txtSoTKNH.aaLabelWidth = 100
        Me.txtSoTKNH.aaMultiline = False
        Me.txtSoTKNH.aaOnlyNumber = False
        Me.txtSoTKNH.aaReadOnly = False
        Me.txtSoTKNH.aaSelectAllFocus = True
        Me.txtSoTKNH.aaText = ""
        Me.txtSoTKNH.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtSoTKNH.aaVisibleText = True
        Me.txtSoTKNH.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtSoTKNH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSoTKNH.Location = New System.Drawing.Point(22, 123)
        Me.txtSoTKNH.Name = "txtSoTKNH"
        Me.txtSoTKNH.Size = New System.Drawing.Size(445, 24)
        Me.txtSoTKNH.TabIndex = 5
        '
        'txtTenNganHang
        '
        Me.txtTenNganHang.aaAcceptNextControl = True
        Me.txtTenNganHang.aaBorderLine = False
        Me.txtTenNganHang.aaCustomFormat = "##,##0.########"
        Me.txtTenNganHang.aaDecimalPoint = False
        Me.txtTenNganHang.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtTenNganHang.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTenNganHang.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtTenNganHang.aaFormatThousands = False
        Me.txtTenNganHang.aaLabel = "Tên ngân hàng"
        Me.txtTenNganHang.aaLabelSize = 9
        Me.txtTenNganHang.aaLabelWidth = 100
        Me.txtTenNganHang.aaMultiline = False
        Me.txtTenNganHang.aaOnlyNumber = False
        Me.txtTenNganHang.aaReadOnly = False
        Me.txtTenNganHang.aaSelectAllFocus = True
        Me.txtTenNganHang.aaText = ""
        Me.txtTenNganHang.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtTenNganHang.aaVisibleText = True
        Me.txtTenNganHang.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtTenNganHang.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTenNganHang.Location = New System.Drawing.Point(22, 146)
        Me.txtTenNganHang.Name = "txtTenNganHang"
        Me.txtTenNganHang.Size = New System.Drawing.Size(445, 24)
        Me.txtTenNganHang.TabIndex = 6
        '
        'txtFont
        '
        Me.txtFont.aaAcceptNextControl = True
        Me.txtFont.aaBorderLine = False
        Me.txtFont.aaCustomFormat = "##,##0.########"
        Me.txtFont.aaDecimalPoint = False
        Me.txtFont.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtFont.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFont.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtFont.aaFormatThousands = False
        Me.txtFont.aaLabel = "Font chữ"
        Me.txtFont.aaLabelSize = 9
        Me.txtFont.aaLabelWidth = 100
        Me.txtFont.aaMultiline = False
        Me.txtFont.aaOnlyNumber = False
        Me.txtFont.aaReadOnly = True
        Me.txtFont.aaSelectAllFocus = True
        Me.txtFont.aaText = "Times New Roman"
        Me.txtFont.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtFont.aaVisibleText = True
        Me.txtFont.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtFont.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFont.Location = New System.Drawing.Point(22, 169)
        Me.txtFont.Name = "txtFont"
        Me.txtFont.Size = New System.Drawing.Size(308, 24)
        Me.txtFont.TabIndex = 7
        '
        'txtSize
        '
        Me.txtSize.aaAcceptNextControl = True
        Me.txtSize.aaBorderLine = False
        Me.txtSize.aaCustomFormat = "##,##0.########"
        Me.txtSize.aaDecimalPoint = False
        Me.txtSize.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtSize.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSize.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtSize.aaFormatThousands = False
        Me.txtSize.aaLabel = "Size"
        Me.txtSize.aaLabelSize = 9
        Me.txtSize.aaLabelWidth = 50
        Me.txtSize.aaMultiline = False
        Me.txtSize.aaOnlyNumber = True
        Me.txtSize.aaReadOnly = False
        Me.txtSize.aaSelectAllFocus = True
        Me.txtSize.aaText = "36"
        Me.txtSize.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSize.aaVisibleText = True
        Me.txtSize.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSize.Location = New System.Drawing.Point(332, 169)
        Me.txtSize.Name = "txtSize"
        Me.txtSize.Size = New System.Drawing.Size(100, 24)
        Me.txtSize.TabIndex = 8
        '
        'btnChonFont
        '
        Me.btnChonFont.Location = New System.Drawing.Point(434, 171)
        Me.btnChonFont.Name = "btnChonFont"
        Me.btnChonFont.Size = New System.Drawing.Size(33, 23)
        Me.btnChonFont.TabIndex = 9
        Me.btnChonFont.Text = "..."
        Me.btnChonFont.UseVisualStyleBackColor = True
        '
        'btnF4
        '
        Me.btnF4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnF4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF4.Image = CType(resources.GetObject("btnF4.Image"), System.Drawing.Image)
        Me.btnF4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnF4.Location = New System.Drawing.Point(350, 216)
        Me.btnF4.Margin = New System.Windows.Forms.Padding(4)
        Me.btnF4.Name = "btnF4"
        Me.btnF4.Size = New System.Drawing.Size(64, 25)
        Me.btnF4.TabIndex = 78
        Me.btnF4.Text = "Lưu"
        Me.btnF4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnF4, "F4")
        Me.btnF4.UseVisualStyleBackColor = True
        '
        'txtDonViKinhDoanh
        '
        Me.txtDonViKinhDoanh.aaAcceptNextControl = True
        Me.txtDonViKinhDoanh.aaBorderLine = False
        Me.txtDonViKinhDoanh.aaCustomFormat = "##,##0.########"
        Me.txtDonViKinhDoanh.aaDecimalPoint = False
        Me.txtDonViKinhDoanh.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtDonViKinhDoanh.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDonViKinhDoanh.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtDonViKinhDoanh.aaFormatThousands = False
        Me.txtDonViKinhDoanh.aaLabel = "Tên quán"
        Me.txtDonViKinhDoanh.aaLabelSize = 9
        Me.txtDonViKinhDoanh.aaLabelWidth = 100
        Me.txtDonViKinhDoanh.aaMultiline = False
        Me.txtDonViKinhDoanh.aaOnlyNumber = False
        Me.txtDonViKinhDoanh.aaReadOnly = False
        Me.txtDonViKinhDoanh.aaSelectAllFocus = True
        Me.txtDonViKinhDoanh.aaText = ""
        Me.txtDonViKinhDoanh.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtDonViKinhDoanh.aaVisibleText = True
        Me.txtDonViKinhDoanh.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtDonViKinhDoanh.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDonViKinhDoanh.Location = New System.Drawing.Point(22, 31)
        Me.txtDonViKinhDoanh.Name = "txtDonViKinhDoanh"
        Me.txtDonViKinhDoanh.Size = New System.Drawing.Size(445, 24)
        Me.txtDonViKinhDoanh.TabIndex = 1
        '
        'ThongTinCongTy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(492, 246)
        Me.Controls.Add(Me.txtDonViKinhDoanh)
        Me.Controls.Add(Me.btnF4)
        Me.Controls.Add(Me.txtTenNganHang)
        Me.Controls.Add(Me.btnChonFont)
        Me.Controls.Add(Me.txtSize)
        Me.Controls.Add(Me.txtFont)
        Me.Controls.Add(Me.txtSoTKNH)
        Me.Controls.Add(Me.txtMST)
        Me.Controls.Add(Me.txtTel)
        Me.Controls.Add(Me.txtAddress)
        Me.Controls.Add(Me.txtCompany)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "ThongTinCongTy"
        Me.Text = "THONG TIN CONG TY"
        Me.Controls.SetChildIndex(Me.txtCompany, 0)
        Me.Controls.SetChildIndex(Me.btnF1, 0)
        Me.Controls.SetChildIndex(Me.btnF11, 0)
        Me.Controls.SetChildIndex(Me.btnESC, 0)
        Me.Controls.SetChildIndex(Me.txtAddress, 0)
        Me.Controls.SetChildIndex(Me.txtTel, 0)
        Me.Controls.SetChildIndex(Me.txtMST, 0)
        Me.Controls.SetChildIndex(Me.txtSoTKNH, 0)
        Me.Controls.SetChildIndex(Me.txtFont, 0)
        Me.Controls.SetChildIndex(Me.txtSize, 0)
        Me.Controls.SetChildIndex(Me.btnChonFont, 0)
        Me.Controls.SetChildIndex(Me.txtTenNganHang, 0)
        Me.Controls.SetChildIndex(Me.btnF4, 0)
        Me.Controls.SetChildIndex(Me.txtDonViKinhDoanh, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtCompany As sg_Controls.sg_TextBox
    Friend WithEvents txtAddress As sg_Controls.sg_TextBox
    Friend WithEvents txtTel As sg_Controls.sg_TextBox
    Friend WithEvents txtMST As sg_Controls.sg_TextBox
    Friend WithEvents txtSoTKNH As sg_Controls.sg_TextBox
    Friend WithEvents txtTenNganHang As sg_Controls.sg_TextBox
    Friend WithEvents txtFont As sg_Controls.sg_TextBox
    Friend WithEvents txtSize As sg_Controls.sg_TextBox
    Friend WithEvents btnChonFont As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents btnF4 As System.Windows.Forms.Button
    Friend WithEvents dlg_Font As System.Windows.Forms.FontDialog
    Friend WithEvents txtDonViKinhDoanh As sg_Controls.sg_TextBox

End Class
