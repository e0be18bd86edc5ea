<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Chinh
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CấpTỉnhToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CậpNhậtDữLiệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.KiểmTraDữLiệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpBáoCáoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CấpTỉnhToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CậpNhậtDữLiệuToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KiểmTraDữLiệuToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpBáoCáoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TổngHợpHaiCấpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InBáoCáoTổngHợpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.KhaiThácDữLiệuToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HệThốngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NhậnDữLiệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaoLưuDữLiệuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThoátToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tieudebieu = New System.Windows.Forms.Label()
        Me.Lcoquan = New System.Windows.Forms.Label()
        Me.Lky = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CấpTỉnhToolStripMenuItem, Me.CấpTỉnhToolStripMenuItem1, Me.TổngHợpHaiCấpToolStripMenuItem, Me.HệThốngToolStripMenuItem, Me.ThoátToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(4, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(644, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CấpTỉnhToolStripMenuItem
        '
        Me.CấpTỉnhToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CậpNhậtDữLiệuToolStripMenuItem, Me.ToolStripMenuItem2, Me.KiểmTraDữLiệuToolStripMenuItem, Me.TổngHợpBáoCáoToolStripMenuItem})
        Me.CấpTỉnhToolStripMenuItem.Name = "CấpTỉnhToolStripMenuItem"
        Me.CấpTỉnhToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.CấpTỉnhToolStripMenuItem.Text = "Cấp tỉnh"
        '
        'CậpNhậtDữLiệuToolStripMenuItem
        '
        Me.CậpNhậtDữLiệuToolStripMenuItem.Name = "CậpNhậtDữLiệuToolStripMenuItem"
        Me.CậpNhậtDữLiệuToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.CậpNhậtDữLiệuToolStripMenuItem.Text = "Cập nhật dữ liệu"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(167, 6)
        '
        'KiểmTraDữLiệuToolStripMenuItem
        '
        Me.KiểmTraDữLiệuToolStripMenuItem.Name = "KiểmTraDữLiệuToolStripMenuItem"
        Me.KiểmTraDữLiệuToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.KiểmTraDữLiệuToolStripMenuItem.Text = "Kiểm tra dữ liệu"
        '
        'TổngHợpBáoCáoToolStripMenuItem
        '
        Me.TổngHợpBáoCáoToolStripMenuItem.Name = "TổngHợpBáoCáoToolStripMenuItem"
        Me.TổngHợpBáoCáoToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.TổngHợpBáoCáoToolStripMenuItem.Text = "Tổng hợp báo cáo"
        '
        'CấpTỉnhToolStripMenuItem1
        '
        Me.CấpTỉnhToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CậpNhậtDữLiệuToolStripMenuItem1, Me.KiểmTraDữLiệuToolStripMenuItem1, Me.TổngHợpBáoCáoToolStripMenuItem1})
        Me.CấpTỉnhToolStripMenuItem1.Name = "CấpTỉnhToolStripMenuItem1"
        Me.CấpTỉnhToolStripMenuItem1.Size = New System.Drawing.Size(76, 20)
        Me.CấpTỉnhToolStripMenuItem1.Text = "Cấp huyện"
        '
        'CậpNhậtDữLiệuToolStripMenuItem1
        '
        Me.CậpNhậtDữLiệuToolStripMenuItem1.Name = "CậpNhậtDữLiệuToolStripMenuItem1"
        Me.CậpNhậtDữLiệuToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.CậpNhậtDữLiệuToolStripMenuItem1.Text = "Cập nhật dữ liệu"
        '
        'KiểmTraDữLiệuToolStripMenuItem1
        '
        Me.KiểmTraDữLiệuToolStripMenuItem1.Name = "KiểmTraDữLiệuToolStripMenuItem1"
        Me.KiểmTraDữLiệuToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.KiểmTraDữLiệuToolStripMenuItem1.Text = "Kiểm tra dữ liệu"
        '
        'TổngHợpBáoCáoToolStripMenuItem1
        '
        Me.TổngHợpBáoCáoToolStripMenuItem1.Name = "TổngHợpBáoCáoToolStripMenuItem1"
        Me.TổngHợpBáoCáoToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.TổngHợpBáoCáoToolStripMenuItem1.Text = "Tổng hợp báo cáo"
        '
        'TổngHợpHaiCấpToolStripMenuItem
        '
        Me.TổngHợpHaiCấpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InBáoCáoTổngHợpToolStripMenuItem, Me.ToolStripSeparator1, Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem, Me.ToolStripSeparator4, Me.KhaiThácDữLiệuToolStripMenuItem1})
        Me.TổngHợpHaiCấpToolStripMenuItem.Name = "TổngHợpHaiCấpToolStripMenuItem"
        Me.TổngHợpHaiCấpToolStripMenuItem.Size = New System.Drawing.Size(111, 20)
        Me.TổngHợpHaiCấpToolStripMenuItem.Text = "Tổng hợp hai cấp"
        '
        'InBáoCáoTổngHợpToolStripMenuItem
        '
        Me.InBáoCáoTổngHợpToolStripMenuItem.Name = "InBáoCáoTổngHợpToolStripMenuItem"
        Me.InBáoCáoTổngHợpToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.InBáoCáoTổngHợpToolStripMenuItem.Text = "In báo cáo tổng hợp"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(235, 6)
        '
        'InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem
        '
        Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem.Name = "InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem"
        Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem.Text = "In danh sách đơn vị có báo cáo"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(235, 6)
        '
        'KhaiThácDữLiệuToolStripMenuItem1
        '
        Me.KhaiThácDữLiệuToolStripMenuItem1.Name = "KhaiThácDữLiệuToolStripMenuItem1"
        Me.KhaiThácDữLiệuToolStripMenuItem1.Size = New System.Drawing.Size(238, 22)
        Me.KhaiThácDữLiệuToolStripMenuItem1.Text = "Khai thác dữ liệu"
        '
        'HệThốngToolStripMenuItem
        '
        Me.HệThốngToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NhậnDữLiệuToolStripMenuItem, Me.ToolStripSeparator2, Me.SaoLưuDữLiệuToolStripMenuItem})
        Me.HệThốngToolStripMenuItem.Name = "HệThốngToolStripMenuItem"
        Me.HệThốngToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.HệThốngToolStripMenuItem.Text = "Công cụ"
        '
        'NhậnDữLiệuToolStripMenuItem
        '
        Me.NhậnDữLiệuToolStripMenuItem.Name = "NhậnDữLiệuToolStripMenuItem"
        Me.NhậnDữLiệuToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.NhậnDữLiệuToolStripMenuItem.Text = "Nhận dữ liệu"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(149, 6)
        '
        'SaoLưuDữLiệuToolStripMenuItem
        '
        Me.SaoLưuDữLiệuToolStripMenuItem.Name = "SaoLưuDữLiệuToolStripMenuItem"
        Me.SaoLưuDữLiệuToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SaoLưuDữLiệuToolStripMenuItem.Text = "Sao lưu dữ liệu"
        '
        'ThoátToolStripMenuItem
        '
        Me.ThoátToolStripMenuItem.Name = "ThoátToolStripMenuItem"
        Me.ThoátToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.ThoátToolStripMenuItem.Text = "Thoát"
        '
        'tieudebieu
        '
        Me.tieudebieu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tieudebieu.AutoSize = True
        Me.tieudebieu.BackColor = System.Drawing.SystemColors.Control
        Me.tieudebieu.Font = New System.Drawing.Font("Times New Roman", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tieudebieu.Location = New System.Drawing.Point(8, 57)
        Me.tieudebieu.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.tieudebieu.Name = "tieudebieu"
        Me.tieudebieu.Size = New System.Drawing.Size(54, 16)
        Me.tieudebieu.TabIndex = 3
        Me.tieudebieu.Text = "VKSND"
        Me.tieudebieu.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Lcoquan
        '
        Me.Lcoquan.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lcoquan.AutoSize = True
        Me.Lcoquan.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lcoquan.Location = New System.Drawing.Point(262, 145)
        Me.Lcoquan.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lcoquan.Name = "Lcoquan"
        Me.Lcoquan.Size = New System.Drawing.Size(66, 24)
        Me.Lcoquan.TabIndex = 4
        Me.Lcoquan.Text = "Label1"
        '
        'Lky
        '
        Me.Lky.AutoSize = True
        Me.Lky.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lky.Location = New System.Drawing.Point(104, 93)
        Me.Lky.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Lky.Name = "Lky"
        Me.Lky.Size = New System.Drawing.Size(92, 20)
        Me.Lky.TabIndex = 6
        Me.Lky.Text = "Kỳ thống kê"
        '
        'Chinh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(644, 322)
        Me.Controls.Add(Me.Lky)
        Me.Controls.Add(Me.Lcoquan)
        Me.Controls.Add(Me.tieudebieu)
        Me.Controls.Add(Me.MenuStrip1)
        Me.ForeColor = System.Drawing.Color.Navy
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "Chinh"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CấpTỉnhToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CậpNhậtDữLiệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KiểmTraDữLiệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpBáoCáoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CấpTỉnhToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CậpNhậtDữLiệuToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KiểmTraDữLiệuToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpBáoCáoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TổngHợpHaiCấpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HệThốngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ThoátToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tieudebieu As System.Windows.Forms.Label
    Friend WithEvents Lcoquan As System.Windows.Forms.Label
    Friend WithEvents InBáoCáoTổngHợpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InDanhSáchĐơnVịCóBáoCáoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NhậnDữLiệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaoLưuDữLiệuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lky As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents KhaiThácDữLiệuToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
