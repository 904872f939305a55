<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class NhatKyHeThong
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NhatKyHeThong))
        Me.cboLoaiCT = New sg_Controls.sg_ComboTwoCol
        Me.btnLayDL = New System.Windows.Forms.Button
        Me.g = New sg_Controls.sg_Grid
        CType(Me.g, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnESC
        '
        Me.btnESC.Location = New System.Drawing.Point(707, 531)
        Me.btnESC.Size = New System.Drawing.Size(66, 27)
        '
        'cboLoaiCT
        '
        Me.cboLoaiCT.aaAcceptNextControl = True
        Me.cboLoaiCT.aaBorderLine = False
        Me.cboLoaiCT.aaCodeWidth = 100
        Me.cboLoaiCT.aaForeColorLabel = System.Drawing.Color.Black
        Me.cboLoaiCT.aaLabel = "Chọn loại chứng từ"
        Me.cboLoaiCT.aaLabelWidth = 140
        Me.cboLoaiCT.aaMaxDropDownItems = 6
        Me.cboLoaiCT.aaSelectIndex = -1
        Me.cboLoaiCT.aaValueCode = ""
        Me.cboLoaiCT.aaValueName = ""
        Me.cboLoaiCT.aaVisibleAddNew = False
        Me.cboLoaiCT.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cboLoaiCT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.cboLoaiCT.Location = New System.Drawing.Point(1, 4)
        Me.cboLoaiCT.Name = "cboLoaiCT"
        Me.cboLoaiCT.Size = New System.Drawing.Size(531, 24)
        Me.cboLoaiCT.TabIndex = 0
        '
        'btnLayDL
        '
        Me.btnLayDL.Image = CType(resources.GetObject("btnLayDL.Image"), System.Drawing.Image)
        Me.btnLayDL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLayDL.Location = New System.Drawing.Point(548, 3)
        Me.btnLayDL.Name = "btnLayDL"
        Me.btnLayDL.Size = New System.Drawing.Size(110, 26)
        Me.btnLayDL.TabIndex = 1
        Me.btnLayDL.Text = "Lấy thông tin"
        Me.btnLayDL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLayDL.UseVisualStyleBackColor = True
        '
        'g
        '
        Me.g.aaColNotNull = ""
        Me.g.AllowEditing = False
        Me.g.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.g.ColumnInfo = resources.GetString("g.ColumnInfo")
        Me.g.ExtendLastCol = True
        Me.g.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.g.Location = New System.Drawing.Point(12, 33)
        Me.g.Name = "g"
        Me.g.Rows.DefaultSize = 20
        Me.g.Size = New System.Drawing.Size(760, 492)
        Me.g.TabIndex = 2
        '
        'NhatKyHeThong
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 562)
        Me.Controls.Add(Me.cboLoaiCT)
        Me.Controls.Add(Me.btnLayDL)
        Me.Controls.Add(Me.g)
        Me.MaximizeBox = False
        Me.Name = "NhatKyHeThong"
        Me.Text = "NHAT KY HE THONG"
        Me.Controls.SetChildIndex(Me.g, 0)
        Me.Controls.SetChildIndex(Me.btnLayDL, 0)
        Me.Controls.SetChildIndex(Me.cboLoaiCT, 0)
        Me.Controls.SetChildIndex(Me.btnF1, 0)
        Me.Controls.SetChildIndex(Me.btnF11, 0)
        Me.Controls.SetChildIndex(Me.btnESC, 0)
        CType(Me.g, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboLoaiCT As sg_Controls.sg_ComboTwoCol
    Friend WithEvents btnLayDL As System.Windows.Forms.Button
    Friend WithEvents g As sg_Controls.sg_Grid
End Class
