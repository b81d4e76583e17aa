<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.url_text = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Btn_Add = New System.Windows.Forms.Button
        Me.Btn_Make = New System.Windows.Forms.Button
        Me.Btn_Cancel = New System.Windows.Forms.Button
        Me.ComboBox_s = New System.Windows.Forms.ComboBox
        Me.ComboBox_b = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Btn_Del = New System.Windows.Forms.Button
        Me.counter = New System.Windows.Forms.Label
        Me.ComboBox_i = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox_a_agv = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBox_img_agv = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btn_add_rss = New System.Windows.Forms.Button
        Me.TextBox_rss = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.CheckBox_to1600 = New System.Windows.Forms.CheckBox
        Me.linkText = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Location = New System.Drawing.Point(12, 348)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(459, 196)
        Me.ListBox1.TabIndex = 0
        '
        'url_text
        '
        Me.url_text.Location = New System.Drawing.Point(10, 35)
        Me.url_text.Name = "url_text"
        Me.url_text.Size = New System.Drawing.Size(438, 21)
        Me.url_text.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "缩略图URL："
        '
        'Btn_Add
        '
        Me.Btn_Add.Location = New System.Drawing.Point(10, 62)
        Me.Btn_Add.Name = "Btn_Add"
        Me.Btn_Add.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Add.TabIndex = 4
        Me.Btn_Add.Text = "添加"
        Me.Btn_Add.UseVisualStyleBackColor = True
        '
        'Btn_Make
        '
        Me.Btn_Make.Location = New System.Drawing.Point(12, 550)
        Me.Btn_Make.Name = "Btn_Make"
        Me.Btn_Make.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Make.TabIndex = 5
        Me.Btn_Make.Text = "生成HTML"
        Me.Btn_Make.UseVisualStyleBackColor = True
        '
        'Btn_Cancel
        '
        Me.Btn_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btn_Cancel.Location = New System.Drawing.Point(396, 550)
        Me.Btn_Cancel.Name = "Btn_Cancel"
        Me.Btn_Cancel.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Cancel.TabIndex = 6
        Me.Btn_Cancel.Text = "退出"
        Me.Btn_Cancel.UseVisualStyleBackColor = True
        '
        'ComboBox_s
        '
        Me.ComboBox_s.FormattingEnabled = True
        Me.ComboBox_s.Items.AddRange(New Object() {"32", "48", "64", "72", "104", "144", "160", "200", "220", "288", "320", "400", "512", "576", "640", "720", "800", "912", "1024", "1152", "1280", "1440", "1600"})
        Me.ComboBox_s.Location = New System.Drawing.Point(102, 227)
        Me.ComboBox_s.Name = "ComboBox_s"
        Me.ComboBox_s.Size = New System.Drawing.Size(47, 20)
        Me.ComboBox_s.TabIndex = 7
        Me.ComboBox_s.Text = "200"
        '
        'ComboBox_b
        '
        Me.ComboBox_b.FormattingEnabled = True
        Me.ComboBox_b.Items.AddRange(New Object() {"32", "48", "64", "72", "104", "144", "160", "200", "220", "288", "320", "400", "512", "576", "640", "720", "800", "912", "1024", "1152", "1280", "1440", "1600"})
        Me.ComboBox_b.Location = New System.Drawing.Point(230, 227)
        Me.ComboBox_b.Name = "ComboBox_b"
        Me.ComboBox_b.Size = New System.Drawing.Size(48, 20)
        Me.ComboBox_b.TabIndex = 8
        Me.ComboBox_b.Text = "576"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(25, 230)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "缩略图大小:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(165, 230)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 12)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "图片大小:"
        '
        'Btn_Del
        '
        Me.Btn_Del.Location = New System.Drawing.Point(281, 550)
        Me.Btn_Del.Name = "Btn_Del"
        Me.Btn_Del.Size = New System.Drawing.Size(75, 23)
        Me.Btn_Del.TabIndex = 11
        Me.Btn_Del.Text = "删除选中项"
        Me.Btn_Del.UseVisualStyleBackColor = True
        '
        'counter
        '
        Me.counter.AutoSize = True
        Me.counter.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.counter.Location = New System.Drawing.Point(12, 532)
        Me.counter.Name = "counter"
        Me.counter.Size = New System.Drawing.Size(53, 12)
        Me.counter.TabIndex = 12
        Me.counter.Text = "项目计数"
        '
        'ComboBox_i
        '
        Me.ComboBox_i.FormattingEnabled = True
        Me.ComboBox_i.Items.AddRange(New Object() {"32", "48", "64", "72", "104", "144", "160", "200", "220", "288", "320", "400", "512", "576", "640", "720", "800", "912", "1024", "1152", "1280", "1440", "1600"})
        Me.ComboBox_i.Location = New System.Drawing.Point(406, 62)
        Me.ComboBox_i.Name = "ComboBox_i"
        Me.ComboBox_i.Size = New System.Drawing.Size(42, 20)
        Me.ComboBox_i.TabIndex = 13
        Me.ComboBox_i.Text = "144"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(329, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "图片源大小:"
        '
        'TextBox_a_agv
        '
        Me.TextBox_a_agv.Location = New System.Drawing.Point(90, 253)
        Me.TextBox_a_agv.Name = "TextBox_a_agv"
        Me.TextBox_a_agv.Size = New System.Drawing.Size(370, 21)
        Me.TextBox_a_agv.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 256)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "链接参数:"
        '
        'TextBox_img_agv
        '
        Me.TextBox_img_agv.Location = New System.Drawing.Point(90, 281)
        Me.TextBox_img_agv.Name = "TextBox_img_agv"
        Me.TextBox_img_agv.Size = New System.Drawing.Size(370, 21)
        Me.TextBox_img_agv.TabIndex = 17
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 284)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 12)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "图片参数:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.ComboBox_i)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.url_text)
        Me.GroupBox1.Controls.Add(Me.Btn_Add)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(459, 97)
        Me.GroupBox1.TabIndex = 19
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "按图片地址添加"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btn_add_rss)
        Me.GroupBox2.Controls.Add(Me.TextBox_rss)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 115)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(459, 95)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "按相册RSS源添加"
        '
        'btn_add_rss
        '
        Me.btn_add_rss.Location = New System.Drawing.Point(10, 59)
        Me.btn_add_rss.Name = "btn_add_rss"
        Me.btn_add_rss.Size = New System.Drawing.Size(75, 23)
        Me.btn_add_rss.TabIndex = 2
        Me.btn_add_rss.Text = "添加"
        Me.btn_add_rss.UseVisualStyleBackColor = True
        '
        'TextBox_rss
        '
        Me.TextBox_rss.Location = New System.Drawing.Point(10, 33)
        Me.TextBox_rss.Name = "TextBox_rss"
        Me.TextBox_rss.Size = New System.Drawing.Size(438, 21)
        Me.TextBox_rss.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "相册RSS地址："
        '
        'CheckBox_to1600
        '
        Me.CheckBox_to1600.AutoSize = True
        Me.CheckBox_to1600.Location = New System.Drawing.Point(27, 308)
        Me.CheckBox_to1600.Name = "CheckBox_to1600"
        Me.CheckBox_to1600.Size = New System.Drawing.Size(132, 16)
        Me.CheckBox_to1600.TabIndex = 21
        Me.CheckBox_to1600.Text = "生成指向原图的链接"
        Me.CheckBox_to1600.UseVisualStyleBackColor = True
        '
        'linkText
        '
        Me.linkText.Location = New System.Drawing.Point(256, 306)
        Me.linkText.Name = "linkText"
        Me.linkText.Size = New System.Drawing.Size(204, 21)
        Me.linkText.TabIndex = 22
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(182, 309)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 12)
        Me.Label8.TabIndex = 23
        Me.Label8.Text = "链接文字:"
        '
        'Form1
        '
        Me.AcceptButton = Me.Btn_Add
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Btn_Cancel
        Me.ClientSize = New System.Drawing.Size(483, 585)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.linkText)
        Me.Controls.Add(Me.CheckBox_to1600)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.counter)
        Me.Controls.Add(Me.Btn_Del)
        Me.Controls.Add(Me.TextBox_a_agv)
        Me.Controls.Add(Me.ComboBox_b)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Btn_Cancel)
        Me.Controls.Add(Me.Btn_Make)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ComboBox_s)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TextBox_img_agv)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "PicasaHTMLMaker -By SampleAuthor  http://sampleauthor.example"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents url_text As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Btn_Add As System.Windows.Forms.Button
    Friend WithEvents Btn_Make As System.Windows.Forms.Button
    Friend WithEvents Btn_Cancel As System.Windows.Forms.Button
    Friend WithEvents ComboBox_s As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_b As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Btn_Del As System.Windows.Forms.Button
    Friend WithEvents counter As System.Windows.Forms.Label
    Friend WithEvents ComboBox_i As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox_a_agv As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox_img_agv As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents btn_add_rss As System.Windows.Forms.Button
    Friend WithEvents TextBox_rss As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_to1600 As System.Windows.Forms.CheckBox
    Friend WithEvents linkText As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label

End Class
