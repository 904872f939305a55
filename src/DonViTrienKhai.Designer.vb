<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DonViTrienKhai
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
    'It can be modified using the Windows Form Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DonViTrienKhai))
        Me.txtID1 = New sg_Controls.sg_TextBox()
        Me.txtTenCongTy = New sg_Controls.sg_TextBox()
        Me.txtDiaChi = New sg_Controls.sg_TextBox()
        Me.txtDienThoai = New sg_Controls.sg_TextBox()
        Me.txtFax = New sg_Controls.sg_TextBox()
        Me.txtEmail = New sg_Controls.sg_TextBox()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.txtImageLocation = New sg_Controls.sg_TextBox()
        Me.btnChonDD = New System.Windows.Forms.Button()
        Me.txtImageName = New sg_Controls.sg_TextBox()
        Me.btnF4 = New System.Windows.Forms.Button()
        Me.txtTenVietTat = New sg_Controls.sg_TextBox()
        Me.chkHienThi = New System.Windows.Forms.CheckBox()
        Me.txtWebsite = New sg_Controls.sg_TextBox()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnF1
        '
        Me.btnF1.Location = New System.Drawing.Point(457, -1)
        '
        'btnF11
        '
        Me.btnF11.Location = New System.Drawing.Point(434, -1)
        '
        'btnESC
        '
        Me.btnESC.Location = New System.Drawing.Point(410, 310)
        '
        'txtID1
        '
        Me.txtID1.aaAcceptNextControl = True
        Me.txtID1.aaBorderLine = False
        Me.txtID1.aaCustomFormat = "##,##0.########"
        Me.txtID1.aaDecimalPoint = False
        Me.txtID1.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtID1.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID1.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtID1.aaFormatThousands = False
        Me.txtID1.aaLabel = "ID1"
        Me.txtID1.aaLabelSize = 10
        Me.txtID1.aaLabelWidth = 100
        Me.txtID1.aaMultiline = False
        Me.txtID1.aaOnlyNumber = False
        Me.txtID1.aaReadOnly = False
        Me.txtID1.aaSelectAllFocus = True
        Me.txtID1.aaText = ""
        Me.txtID1.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtID1.aaVisibleText = True
        Me.txtID1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtID1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtID1.Location = New System.Drawing.Point(88, 266)
        Me.txtID1.Name = "txtID1"
        Me.txtID1.Size = New System.Drawing.Size(205, 24)
        Me.txtID1.TabIndex = 70
        Me.txtID1.Visible = False
        '
        'txtTenCongTy
        '
        Me.txtTenCongTy.aaAcceptNextControl = True
        Me.txtTenCongTy.aaBorderLine = False
        Me.txtTenCongTy.aaCustomFormat = "##,##0.########"
        Me.txtTenCongTy.aaDecimalPoint = False
        Me.txtTenCongTy.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtTenCongTy.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTenCongTy.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtTenCongTy.aaFormatThousands = False
        Me.txtTenCongTy.aaLabel = "Tên đơn vị"
        Me.txtTenCongTy.aaLabelSize = 10
        Me.txtTenCongTy.aaLabelWidth = 80
        Me.txtTenCongTy.aaMultiline = False
        Me.txtTenCongTy.aaOnlyNumber = False
        Me.txtTenCongTy.aaReadOnly = False
        Me.txtTenCongTy.aaSelectAllFocus = True
        Me.txtTenCongTy.aaText = ""
        Me.txtTenCongTy.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtTenCongTy.aaVisibleText = True
        Me.txtTenCongTy.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtTenCongTy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTenCongTy.Location = New System.Drawing.Point(6, 12)
        Me.txtTenCongTy.Name = "txtTenCongTy"
        Me.txtTenCongTy.Size = New System.Drawing.Size(429, 24)
        Me.txtTenCongTy.TabIndex = 0
        '
        'txtDiaChi
        '
        Me.txtDiaChi.aaAcceptNextControl = True
        Me.txtDiaChi.aaBorderLine = False
        Me.txtDiaChi.aaCustomFormat = "##,##0.########"
        Me.txtDiaChi.aaDecimalPoint = False
        Me.txtDiaChi.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtDiaChi.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDiaChi.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtDiaChi.aaFormatThousands = False
        Me.txtDiaChi.aaLabel = "Địa chỉ"
        Me.txtDiaChi.aaLabelSize = 10
        Me.txtDiaChi.aaLabelWidth = 80
        Me.txtDiaChi.aaMultiline = False
        Me.txtDiaChi.aaOnlyNumber = False
        Me.txtDiaChi.aaReadOnly = False
        Me.txtDiaChi.aaSelectAllFocus = True
        Me.txtDiaChi.aaText = ""
        Me.txtDiaChi.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtDiaChi.aaVisibleText = True
        Me.txtDiaChi.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtDiaChi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiaChi.Location = New System.Drawing.Point(6, 58)
        Me.txtDiaChi.Name = "txtDiaChi"
        Me.txtDiaChi.Size = New System.Drawing.Size(429, 24)
        Me.txtDiaChi.TabIndex = 2
        '
        'txtDienThoai
        '
        Me.txtDienThoai.aaAcceptNextControl = True
        Me.txtDienThoai.aaBorderLine = False
        Me.txtDienThoai.aaCustomFormat = "##,##0.########"
        Me.txtDienThoai.aaDecimalPoint = False
        Me.txtDienThoai.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtDienThoai.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDienThoai.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtDienThoai.aaFormatThousands = False
        Me.txtDienThoai.aaLabel = "Điện thoại"
        Me.txtDienThoai.aaLabelSize = 10
        Me.txtDienThoai.aaLabelWidth = 80
        Me.txtDienThoai.aaMultiline = False
        Me.txtDienThoai.aaOnlyNumber = False
        Me.txtDienThoai.aaReadOnly = False
        Me.txtDienThoai.aaSelectAllFocus = True
        Me.txtDienThoai.aaText = ""
        Me.txtDienThoai.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtDienThoai.aaVisibleText = True
        Me.txtDienThoai.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtDienThoai.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDienThoai.Location = New System.Drawing.Point(6, 81)
        Me.txtDienThoai.Name = "txtDienThoai"
        Me.txtDienThoai.Size = New System.Drawing.Size(237, 24)
        Me.txtDienThoai.TabIndex = 3
        '
        'txtFax
        '
        Me.txtFax.aaAcceptNextControl = True
        Me.txtFax.aaBorderLine = False
        Me.txtFax.aaCustomFormat = "##,##0.########"
        Me.txtFax.aaDecimalPoint = False
        Me.txtFax.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtFax.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFax.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtFax.aaFormatThousands = False
        Me.txtFax.aaLabel = "Fax"
        Me.txtFax.aaLabelSize = 10
        Me.txtFax.aaLabelWidth = 50
        Me.txtFax.aaMultiline = False
        Me.txtFax.aaOnlyNumber = False
        Me.txtFax.aaReadOnly = False
        Me.txtFax.aaSelectAllFocus = True
        Me.txtFax.aaText = ""
        Me.txtFax.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtFax.aaVisibleText = True
        Me.txtFax.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtFax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(249, 81)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(186, 24)
        Me.txtFax.TabIndex = 4
        '
        'txtEmail
        '
        Me.txtEmail.aaAcceptNextControl = True
        Me.txtEmail.aaBorderLine = False
        Me.txtEmail.aaCustomFormat = "##,##0.########"
        Me.txtEmail.aaDecimalPoint = False
        Me.txtEmail.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtEmail.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmail.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtEmail.aaFormatThousands = False
        Me.txtEmail.aaLabel = "Email"
        Me.txtEmail.aaLabelSize = 10
        Me.txtEmail.aaLabelWidth = 80
        Me.txtEmail.aaMultiline = False
        Me.txtEmail.aaOnlyNumber = False
        Me.txtEmail.aaReadOnly = False
        Me.txtEmail.aaSelectAllFocus = True
        Me.txtEmail.aaText = ""
        Me.txtEmail.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtEmail.aaVisibleText = True
        Me.txtEmail.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(6, 104)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(429, 24)
        Me.txtEmail.TabIndex = 5
        '
        'picLogo
        '
        Me.picLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLogo.Location = New System.Drawing.Point(86, 177)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(215, 85)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLogo.TabIndex = 76
        Me.picLogo.TabStop = False
        '
        'txtImageLocation
        '
        Me.txtImageLocation.aaAcceptNextControl = True
        Me.txtImageLocation.aaBorderLine = False
        Me.txtImageLocation.aaCustomFormat = "##,##0.########"
        Me.txtImageLocation.aaDecimalPoint = False
        Me.txtImageLocation.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtImageLocation.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtImageLocation.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtImageLocation.aaFormatThousands = False
        Me.txtImageLocation.aaLabel = "Hình ảnh"
        Me.txtImageLocation.aaLabelSize = 10
        Me.txtImageLocation.aaLabelWidth = 80
        Me.txtImageLocation.aaMultiline = False
        Me.txtImageLocation.aaOnlyNumber = False
        Me.txtImageLocation.aaReadOnly = True
        Me.txtImageLocation.aaSelectAllFocus = True
        Me.txtImageLocation.aaText = ""
        Me.txtImageLocation.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtImageLocation.aaVisibleText = True
        Me.txtImageLocation.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtImageLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImageLocation.Location = New System.Drawing.Point(6, 150)
        Me.txtImageLocation.Name = "txtImageLocation"
        Me.txtImageLocation.Size = New System.Drawing.Size(429, 24)
        Me.txtImageLocation.TabIndex = 6
        Me.txtImageLocation.Tag = "N"
        '
        'btnChonDD
        '
        Me.btnChonDD.Location = New System.Drawing.Point(439, 152)
        Me.btnChonDD.Name = "btnChonDD"
        Me.btnChonDD.Size = New System.Drawing.Size(30, 23)
        Me.btnChonDD.TabIndex = 78
        Me.btnChonDD.Text = "..."
        Me.btnChonDD.UseVisualStyleBackColor = True
        '
        'txtImageName
        '
        Me.txtImageName.aaAcceptNextControl = True
        Me.txtImageName.aaBorderLine = False
        Me.txtImageName.aaCustomFormat = "##,##0.########"
        Me.txtImageName.aaDecimalPoint = False
        Me.txtImageName.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtImageName.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtImageName.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtImageName.aaFormatThousands = False
        Me.txtImageName.aaLabel = "Image Name"
        Me.txtImageName.aaLabelSize = 10
        Me.txtImageName.aaLabelWidth = 100
        Me.txtImageName.aaMultiline = False
        Me.txtImageName.aaOnlyNumber = False
        Me.txtImageName.aaReadOnly = False
        Me.txtImageName.aaSelectAllFocus = True
        Me.txtImageName.aaText = ""
        Me.txtImageName.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtImageName.aaVisibleText = True
        Me.txtImageName.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtImageName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtImageName.Location = New System.Drawing.Point(88, 289)
        Me.txtImageName.Name = "txtImageName"
        Me.txtImageName.Size = New System.Drawing.Size(205, 24)
        Me.txtImageName.TabIndex = 79
        Me.txtImageName.Visible = False
        '
        'btnF4
        '
        Me.btnF4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnF4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF4.Image = CType(resources.GetObject("btnF4.Image"), System.Drawing.Image)
        Me.btnF4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnF4.Location = New System.Drawing.Point(301, 310)
        Me.btnF4.Margin = New System.Windows.Forms.Padding(4)
        Me.btnF4.Name = "btnF4"
        Me.btnF4.Size = New System.Drawing.Size(64, 25)
        Me.btnF4.TabIndex = 7
        Me.btnF4.Text = "Lưu"
        Me.btnF4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnF4.UseVisualStyleBackColor = True
        '
        'txtTenVietTat
        '
        Me.txtTenVietTat.aaAcceptNextControl = True
        Me.txtTenVietTat.aaBorderLine = False
        Me.txtTenVietTat.aaCustomFormat = "##,##0.########"
        Me.txtTenVietTat.aaDecimalPoint = False
        Me.txtTenVietTat.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtTenVietTat.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTenVietTat.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtTenVietTat.aaFormatThousands = False
        Me.txtTenVietTat.aaLabel = "Tên viết tắt"
        Me.txtTenVietTat.aaLabelSize = 10
        Me.txtTenVietTat.aaLabelWidth = 80
        Me.txtTenVietTat.aaMultiline = False
        Me.txtTenVietTat.aaOnlyNumber = False
        Me.txtTenVietTat.aaReadOnly = False
        Me.txtTenVietTat.aaSelectAllFocus = True
        Me.txtTenVietTat.aaText = ""
        Me.txtTenVietTat.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtTenVietTat.aaVisibleText = True
        Me.txtTenVietTat.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtTenVietTat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTenVietTat.Location = New System.Drawing.Point(6, 35)
        Me.txtTenVietTat.Name = "txtTenVietTat"
        Me.txtTenVietTat.Size = New System.Drawing.Size(429, 24)
        Me.txtTenVietTat.TabIndex = 1
        '
        'chkHienThi
        '
        Me.chkHienThi.AutoSize = True
        Me.chkHienThi.Location = New System.Drawing.Point(321, 180)
        Me.chkHienThi.Name = "chkHienThi"
        Me.chkHienThi.Size = New System.Drawing.Size(71, 20)
        Me.chkHienThi.TabIndex = 80
        Me.chkHienThi.Text = "Hiển thị"
        Me.chkHienThi.UseVisualStyleBackColor = True
        '
        'txtWebsite
        '
        Me.txtWebsite.aaAcceptNextControl = True
        Me.txtWebsite.aaBorderLine = False
        Me.txtWebsite.aaCustomFormat = "##,##0.########"
        Me.txtWebsite.aaDecimalPoint = False
        Me.txtWebsite.aaFontText = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.txtWebsite.aaForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWebsite.aaForeColorLabel = System.Drawing.Color.Black
        Me.txtWebsite.aaFormatThousands = False
        Me.txtWebsite.aaLabel = "Web Site"
        Me.txtWebsite.aaLabelSize = 10
        Me.txtWebsite.aaLabelWidth = 80
        Me.txtWebsite.aaMultiline = False
        Me.txtWebsite.aaOnlyNumber = False
        Me.txtWebsite.aaReadOnly = False
        Me.txtWebsite.aaSelectAllFocus = True
        Me.txtWebsite.aaText = ""
        Me.txtWebsite.aaTextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtWebsite.aaVisibleText = True
        Me.txtWebsite.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebsite.Location = New System.Drawing.Point(6, 127)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(429, 24)
        Me.txtWebsite.TabIndex = 81
        '
        'DonViTrienKhai
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 340)
        Me.Controls.Add(Me.txtWebsite)
        Me.Controls.Add(Me.chkHienThi)
        Me.Controls.Add(Me.txtTenVietTat)
        Me.Controls.Add(Me.btnF4)
        Me.Controls.Add(Me.txtImageName)
        Me.Controls.Add(Me.btnChonDD)
        Me.Controls.Add(Me.txtImageLocation)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.txtDiaChi)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.txtDienThoai)
        Me.Controls.Add(Me.txtTenCongTy)
        Me.Controls.Add(Me.txtID1)
        Me.MaximizeBox = False
        Me.Name = "DonViTrienKhai"
        Me.Text = "DON VI TRIEN KHAI PHAN MEM"
        Me.Controls.SetChildIndex(Me.btnF1, 0)
        Me.Controls.SetChildIndex(Me.btnF11, 0)
        Me.Controls.SetChildIndex(Me.btnESC, 0)
        Me.Controls.SetChildIndex(Me.txtID1, 0)
        Me.Controls.SetChildIndex(Me.txtTenCongTy, 0)
        Me.Controls.SetChildIndex(Me.txtDienThoai, 0)
        Me.Controls.SetChildIndex(Me.txtFax, 0)
        Me.Controls.SetChildIndex(Me.txtEmail, 0)
        Me.Controls.SetChildIndex(Me.txtDiaChi, 0)
        Me.Controls.SetChildIndex(Me.picLogo, 0)
        Me.Controls.SetChildIndex(Me.txtImageLocation, 0)
        Me.Controls.SetChildIndex(Me.btnChonDD, 0)
        Me.Controls.SetChildIndex(Me.txtImageName, 0)
        Me.Controls.SetChildIndex(Me.btnF4, 0)
        Me.Controls.SetChildIndex(Me.txtTenVietTat, 0)
        Me.Controls.SetChildIndex(Me.chkHienThi, 0)
        Me.Controls.SetChildIndex(Me.txtWebsite, 0)
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtID1 As sg_Controls.sg_TextBox
    Friend WithEvents txtTenCongTy As sg_Controls.sg_TextBox
    Friend WithEvents txtDiaChi As sg_Controls.sg_TextBox
    Friend WithEvents txtDienThoai As sg_Controls.sg_TextBox
    Friend WithEvents txtFax As sg_Controls.sg_TextBox
    Friend WithEvents txtEmail As sg_Controls.sg_TextBox
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents txtImageLocation As sg_Controls.sg_TextBox
    Friend WithEvents btnChonDD As System.Windows.Forms.Button
    Friend WithEvents txtImageName As sg_Controls.sg_TextBox
    Public WithEvents btnF4 As System.Windows.Forms.Button
    Friend WithEvents txtTenVietTat As sg_Controls.sg_TextBox
    Friend WithEvents chkHienThi As System.Windows.Forms.CheckBox
    Friend WithEvents txtWebsite As sg_Controls.sg_TextBox

End Class
