<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMainMenu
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.FullName = New System.Windows.Forms.Label()
        Me.BtnSetting = New System.Windows.Forms.Button()
        Me.BtnBalance = New System.Windows.Forms.Button()
        Me.BtnPay = New System.Windows.Forms.Button()
        Me.BtnProduct = New System.Windows.Forms.Button()
        Me.BtnType = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnSetting)
        Me.Panel1.Controls.Add(Me.BtnBalance)
        Me.Panel1.Controls.Add(Me.BtnPay)
        Me.Panel1.Controls.Add(Me.BtnProduct)
        Me.Panel1.Controls.Add(Me.BtnType)
        Me.Panel1.Controls.Add(Me.FullName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 600)
        Me.Panel1.TabIndex = 0
        '
        'FullName
        '
        Me.FullName.Dock = System.Windows.Forms.DockStyle.Top
        Me.FullName.Font = New System.Drawing.Font("Leelawadee", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FullName.ForeColor = System.Drawing.Color.Blue
        Me.FullName.Location = New System.Drawing.Point(0, 0)
        Me.FullName.Name = "FullName"
        Me.FullName.Size = New System.Drawing.Size(200, 60)
        Me.FullName.Text = "ตรวจสอบการลงทะเบียน"
        Me.FullName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnSetting
        '
        Me.BtnSetting.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtnSetting.Font = New System.Drawing.Font("Leelawadee", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSetting.Location = New System.Drawing.Point(0, 260)
        Me.BtnSetting.Name = "BtnSetting"
        Me.BtnSetting.Size = New System.Drawing.Size(200, 50)
        Me.BtnSetting.Text = "ตั้งค่าโปรแกรม"
        Me.BtnSetting.UseVisualStyleBackColor = True
        '
        'BtnBalance
        '
        Me.BtnBalance.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtnBalance.Font = New System.Drawing.Font("Leelawadee", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnBalance.Location = New System.Drawing.Point(0, 210)
        Me.BtnBalance.Name = "BtnBalance"
        Me.BtnBalance.Size = New System.Drawing.Size(200, 50)
        Me.BtnBalance.Text = "ยกยอดวัสดุคงเหลือ"
        Me.BtnBalance.UseVisualStyleBackColor = True
        '
        'BtnPay
        '
        Me.BtnPay.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtnPay.Font = New System.Drawing.Font("Leelawadee", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnPay.Location = New System.Drawing.Point(0, 160)
        Me.BtnPay.Name = "BtnPay"
        Me.BtnPay.Size = New System.Drawing.Size(200, 50)
        Me.BtnPay.Text = "เบิก-จ่ายวัสดุ"
        Me.BtnPay.UseVisualStyleBackColor = True
        '
        'BtnProduct
        '
        Me.BtnProduct.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtnProduct.Font = New System.Drawing.Font("Leelawadee", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnProduct.Location = New System.Drawing.Point(0, 110)
        Me.BtnProduct.Name = "BtnProduct"
        Me.BtnProduct.Size = New System.Drawing.Size(200, 50)
        Me.BtnProduct.Text = "ข้อมูลวัสดุ"
        Me.BtnProduct.UseVisualStyleBackColor = True
        '
        'BtnType
        '
        Me.BtnType.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtnType.Font = New System.Drawing.Font("Leelawadee", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnType.Location = New System.Drawing.Point(0, 60)
        Me.BtnType.Name = "BtnType"
        Me.BtnType.Size = New System.Drawing.Size(200, 50)
        Me.BtnType.Text = "ประเภทวัสดุ"
        Me.BtnType.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(200, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(800, 600)
        Me.Panel2.TabIndex = 1
        '
        'FrmMainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "FrmMainMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "easystock2022"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents FullName As Label
    Friend WithEvents BtnSetting As Button
    Friend WithEvents BtnBalance As Button
    Friend WithEvents BtnPay As Button
    Friend WithEvents BtnProduct As Button
    Friend WithEvents BtnType As Button
    Friend WithEvents Panel2 As Panel
End Class
