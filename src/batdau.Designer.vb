<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class batdau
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tthang = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tnam = New System.Windows.Forms.TextBox()
        Me.Bdongy = New System.Windows.Forms.Button()
        Me.Bthoat = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Tháng (13: 6 tháng, 14: 12 tháng)"
        '
        'Tthang
        '
        Me.Tthang.Location = New System.Drawing.Point(200, 20)
        Me.Tthang.Name = "Tthang"
        Me.Tthang.Size = New System.Drawing.Size(60, 20)
        Me.Tthang.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Năm"
        '
        'Tnam
        '
        Me.Tnam.Location = New System.Drawing.Point(200, 50)
        Me.Tnam.Name = "Tnam"
        Me.Tnam.Size = New System.Drawing.Size(60, 20)
        Me.Tnam.TabIndex = 3
        '
        'Bdongy
        '
        Me.Bdongy.Location = New System.Drawing.Point(40, 90)
        Me.Bdongy.Name = "Bdongy"
        Me.Bdongy.Size = New System.Drawing.Size(100, 30)
        Me.Bdongy.TabIndex = 4
        Me.Bdongy.Text = "Đồng ý"
        Me.Bdongy.UseVisualStyleBackColor = True
        '
        'Bthoat
        '
        Me.Bthoat.Location = New System.Drawing.Point(160, 90)
        Me.Bthoat.Name = "Bthoat"
        Me.Bthoat.Size = New System.Drawing.Size(100, 30)
        Me.Bthoat.TabIndex = 5
        Me.Bthoat.Text = "Thoát"
        Me.Bthoat.UseVisualStyleBackColor = True
        '
        'batdau
        '
        Me.AcceptButton = Me.Bdongy
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 140)
        Me.Controls.Add(Me.Bthoat)
        Me.Controls.Add(Me.Bdongy)
        Me.Controls.Add(Me.Tnam)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Tthang)
        Me.Controls.Add(Me.Label1)
        Me.Name = "batdau"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kỳ thống kê"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tthang As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Tnam As System.Windows.Forms.TextBox
    Friend WithEvents Bdongy As System.Windows.Forms.Button
    Friend WithEvents Bthoat As System.Windows.Forms.Button
End Class
