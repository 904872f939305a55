<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KhoaSoChungTu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KhoaSoChungTu))
        Me.g = New sg_Controls.sg_Grid()
        Me.btnF4 = New System.Windows.Forms.Button()
        Me.numNam = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.g, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnF1
        '
        Me.btnF1.Location = New System.Drawing.Point(374, -1)
        '
        'btnF11
        '
        Me.btnF11.Location = New System.Drawing.Point(351, -1)
        '
        'btnESC
        '
        Me.btnESC.Location = New System.Drawing.Point(327, 359)
        '
        'g
        '
        Me.g.aaColNotNull = ""
        Me.g.aaCopy = False
        Me.g.aaPaste = False
        Me.g.AllowSorting = C1.Win.C1FlexGrid.AllowSortingEnum.None
        Me.g.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.g.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.FixedSingle
        Me.g.ColumnInfo = resources.GetString("g.ColumnInfo")
        Me.g.DragMode = C1.Win.C1FlexGrid.DragModeEnum.AutomaticCopy
        Me.g.ExtendLastCol = True
        Me.g.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.g.Location = New System.Drawing.Point(12, 43)
        Me.g.Name = "g"
        Me.g.Rows.DefaultSize = 20
        Me.g.SelectionMode = C1.Win.C1FlexGrid.SelectionModeEnum.Row
        Me.g.Size = New System.Drawing.Size(373, 307)
        Me.g.StyleInfo = resources.GetString("g.StyleInfo")
        Me.g.TabIndex = 69
        '
        'btnF4
        '
        Me.btnF4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnF4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF4.Image = CType(resources.GetObject("btnF4.Image"), System.Drawing.Image)
        Me.btnF4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnF4.Location = New System.Drawing.Point(179, 359)
        Me.btnF4.Margin = New System.Windows.Forms.Padding(4)
        Me.btnF4.Name = "btnF4"
        Me.btnF4.Size = New System.Drawing.Size(64, 25)
        Me.btnF4.TabIndex = 70
        Me.btnF4.Text = "Lưu"
        Me.btnF4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnF4.UseVisualStyleBackColor = True
        '
        'numNam
        '
        Me.numNam.Location = New System.Drawing.Point(58, 4)
        Me.numNam.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.numNam.Minimum = New Decimal(New Integer() {2010, 0, 0, 0})
        Me.numNam.Name = "numNam"
        Me.numNam.Size = New System.Drawing.Size(76, 22)
        Me.numNam.TabIndex = 71
        Me.numNam.Value = New Decimal(New Integer() {2010, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 16)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "Năm"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(163, Byte))
        Me.Label2.Location = New System.Drawing.Point(140, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(245, 35)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "Lưu ý: Khóa sổ chứng từ tháng nào thì tất cả tháng trước đó đều bị khóa"
        '
        'KhoaSoChungTu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(397, 389)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.numNam)
        Me.Controls.Add(Me.btnF4)
        Me.Controls.Add(Me.g)
        Me.MaximizeBox = False
        Me.Name = "KhoaSoChungTu"
        Me.Text = "KhoaSoChungTu"
        Me.Controls.SetChildIndex(Me.btnF1, 0)
        Me.Controls.SetChildIndex(Me.btnF11, 0)
        Me.Controls.SetChildIndex(Me.btnESC, 0)
        Me.Controls.SetChildIndex(Me.g, 0)
        Me.Controls.SetChildIndex(Me.btnF4, 0)
        Me.Controls.SetChildIndex(Me.numNam, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.Label2, 0)
        CType(Me.g, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents g As sg_Controls.sg_Grid
    Public WithEvents btnF4 As System.Windows.Forms.Button
    Friend WithEvents numNam As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
