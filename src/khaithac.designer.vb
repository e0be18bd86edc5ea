<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class khaithac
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
        Me.Ccap = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Tdonvi = New System.Windows.Forms.TextBox()
        Me.Bkhaithac = New System.Windows.Forms.Button()
        Me.Bthuchien = New System.Windows.Forms.Button()
        Me.Bthoat = New System.Windows.Forms.Button()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Tdieuluat = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ckieuin = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gcong = New System.Windows.Forms.GroupBox()
        Me.Ttunam = New System.Windows.Forms.TextBox()
        Me.Tdenthang = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Tdennam = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Ttuthang = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.mnam = New System.Windows.Forms.TextBox()
        Me.GroupBox1.SuspendLayout()
        Me.gcong.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ccap
        '
        Me.Ccap.FormattingEnabled = True
        Me.Ccap.Items.AddRange(New Object() {"Cấp tỉnh", "Cấp huyện", "Cấp tỉnh+huyện"})
        Me.Ccap.Location = New System.Drawing.Point(83, 239)
        Me.Ccap.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Ccap.Name = "Ccap"
        Me.Ccap.Size = New System.Drawing.Size(192, 24)
        Me.Ccap.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(35, 241)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 17)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Cấp"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(31, 278)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 17)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Đơn vị"
        '
        'Tdonvi
        '
        Me.Tdonvi.Location = New System.Drawing.Point(84, 275)
        Me.Tdonvi.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Tdonvi.Name = "Tdonvi"
        Me.Tdonvi.Size = New System.Drawing.Size(89, 22)
        Me.Tdonvi.TabIndex = 11
        '
        'Bkhaithac
        '
        Me.Bkhaithac.Location = New System.Drawing.Point(191, 268)
        Me.Bkhaithac.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bkhaithac.Name = "Bkhaithac"
        Me.Bkhaithac.Size = New System.Drawing.Size(67, 32)
        Me.Bkhaithac.TabIndex = 12
        Me.Bkhaithac.Text = "..."
        Me.Bkhaithac.UseVisualStyleBackColor = True
        '
        'Bthuchien
        '
        Me.Bthuchien.Location = New System.Drawing.Point(23, 416)
        Me.Bthuchien.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bthuchien.Name = "Bthuchien"
        Me.Bthuchien.Size = New System.Drawing.Size(119, 38)
        Me.Bthuchien.TabIndex = 13
        Me.Bthuchien.Text = "Khai thác"
        Me.Bthuchien.UseVisualStyleBackColor = True
        '
        'Bthoat
        '
        Me.Bthoat.Location = New System.Drawing.Point(185, 416)
        Me.Bthoat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Bthoat.Name = "Bthoat"
        Me.Bthoat.Size = New System.Drawing.Size(119, 38)
        Me.Bthoat.TabIndex = 14
        Me.Bthoat.Text = "Thoát"
        Me.Bthoat.UseVisualStyleBackColor = True
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewer1.Location = New System.Drawing.Point(347, 14)
        Me.ReportViewer1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(849, 440)
        Me.ReportViewer1.TabIndex = 16
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(208, 356)
        Me.Button1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(67, 32)
        Me.Button1.TabIndex = 28
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Tdieuluat
        '
        Me.Tdieuluat.Location = New System.Drawing.Point(101, 363)
        Me.Tdieuluat.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Tdieuluat.Name = "Tdieuluat"
        Me.Tdieuluat.Size = New System.Drawing.Size(89, 22)
        Me.Tdieuluat.TabIndex = 27
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(34, 366)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 17)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Điều luật"
        '
        'ckieuin
        '
        Me.ckieuin.FormattingEnabled = True
        Me.ckieuin.Items.AddRange(New Object() {"In theo điều luật", "In theo điều luật excel", "In theo chương", "In theo đơn vị"})
        Me.ckieuin.Location = New System.Drawing.Point(102, 318)
        Me.ckieuin.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ckieuin.Name = "ckieuin"
        Me.ckieuin.Size = New System.Drawing.Size(192, 24)
        Me.ckieuin.TabIndex = 25
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(36, 321)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 17)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Kiểu in"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.gcong)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton14)
        Me.GroupBox1.Controls.Add(Me.RadioButton13)
        Me.GroupBox1.Controls.Add(Me.mnam)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 14)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(309, 193)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        '
        'gcong
        '
        Me.gcong.Controls.Add(Me.Ttunam)
        Me.gcong.Controls.Add(Me.Tdenthang)
        Me.gcong.Controls.Add(Me.Label3)
        Me.gcong.Controls.Add(Me.Label4)
        Me.gcong.Controls.Add(Me.Tdennam)
        Me.gcong.Controls.Add(Me.Label2)
        Me.gcong.Controls.Add(Me.Ttuthang)
        Me.gcong.Controls.Add(Me.Label1)
        Me.gcong.Location = New System.Drawing.Point(4, 25)
        Me.gcong.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcong.Name = "gcong"
        Me.gcong.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.gcong.Size = New System.Drawing.Size(293, 91)
        Me.gcong.TabIndex = 22
        Me.gcong.TabStop = False
        '
        'Ttunam
        '
        Me.Ttunam.Location = New System.Drawing.Point(205, 14)
        Me.Ttunam.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Ttunam.Name = "Ttunam"
        Me.Ttunam.Size = New System.Drawing.Size(77, 22)
        Me.Ttunam.TabIndex = 3
        '
        'Tdenthang
        '
        Me.Tdenthang.Location = New System.Drawing.Point(89, 50)
        Me.Tdenthang.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Tdenthang.Name = "Tdenthang"
        Me.Tdenthang.Size = New System.Drawing.Size(64, 22)
        Me.Tdenthang.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Đến tháng"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(164, 50)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Năm"
        '
        'Tdennam
        '
        Me.Tdennam.Location = New System.Drawing.Point(205, 49)
        Me.Tdennam.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Tdennam.Name = "Tdennam"
        Me.Tdennam.Size = New System.Drawing.Size(77, 22)
        Me.Tdennam.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(164, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Năm"
        '
        'Ttuthang
        '
        Me.Ttuthang.Location = New System.Drawing.Point(89, 17)
        Me.Ttuthang.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Ttuthang.Name = "Ttuthang"
        Me.Ttuthang.Size = New System.Drawing.Size(64, 22)
        Me.Ttuthang.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Từ tháng"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(51, 157)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 17)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = "Năm"
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(43, -2)
        Me.RadioButton1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(98, 21)
        Me.RadioButton1.TabIndex = 21
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Cộng dồn"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton14.Location = New System.Drawing.Point(136, 127)
        Me.RadioButton14.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(93, 21)
        Me.RadioButton14.TabIndex = 19
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "12 tháng"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton13.Location = New System.Drawing.Point(37, 127)
        Me.RadioButton13.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(84, 21)
        Me.RadioButton13.TabIndex = 18
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "6 tháng"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'mnam
        '
        Me.mnam.Location = New System.Drawing.Point(100, 155)
        Me.mnam.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.mnam.Name = "mnam"
        Me.mnam.Size = New System.Drawing.Size(97, 22)
        Me.mnam.TabIndex = 17
        '
        'khaithac
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1208, 473)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Tdieuluat)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ckieuin)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.Bthoat)
        Me.Controls.Add(Me.Bthuchien)
        Me.Controls.Add(Me.Bkhaithac)
        Me.Controls.Add(Me.Tdonvi)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Ccap)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "khaithac"
        Me.Text = "khaithac"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gcong.ResumeLayout(False)
        Me.gcong.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Ccap As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Tdonvi As System.Windows.Forms.TextBox
    Friend WithEvents Bkhaithac As System.Windows.Forms.Button
    Friend WithEvents Bthuchien As System.Windows.Forms.Button
    Friend WithEvents Bthoat As System.Windows.Forms.Button
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Tdieuluat As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ckieuin As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gcong As System.Windows.Forms.GroupBox
    Friend WithEvents Ttunam As System.Windows.Forms.TextBox
    Friend WithEvents Tdenthang As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Tdennam As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ttuthang As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents mnam As System.Windows.Forms.TextBox
End Class
