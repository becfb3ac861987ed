<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.KhởiĐộngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LịchThángToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ĐóngToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TácGiảToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblHolidayAL = New System.Windows.Forms.Label
        Me.lblNgayDL = New System.Windows.Forms.Label
        Me.lblTucNgu = New System.Windows.Forms.Label
        Me.lblHoliday = New System.Windows.Forms.Label
        Me.lblThuAnh = New System.Windows.Forms.Label
        Me.lblGioPhut = New System.Windows.Forms.Label
        Me.lblThuViet = New System.Windows.Forms.Label
        Me.lblThangDLAnh = New System.Windows.Forms.Label
        Me.lblThangDLViet = New System.Windows.Forms.Label
        Me.lblNamAL = New System.Windows.Forms.Label
        Me.lblNamDL = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblCanChiThang = New System.Windows.Forms.Label
        Me.lblCanChiNgay = New System.Windows.Forms.Label
        Me.lblNgayAL = New System.Windows.Forms.Label
        Me.lblThangAL = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ScriptControl1 = New AxMSScriptControl.AxScriptControl
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.btnForward = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Button1 = New System.Windows.Forms.Button
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.ScriptControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "Hi !"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KhởiĐộngToolStripMenuItem, Me.LịchThángToolStripMenuItem, Me.ĐóngToolStripMenuItem, Me.TácGiảToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(135, 114)
        '
        'KhởiĐộngToolStripMenuItem
        '
        Me.KhởiĐộngToolStripMenuItem.Name = "KhởiĐộngToolStripMenuItem"
        Me.KhởiĐộngToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.KhởiĐộngToolStripMenuItem.Text = "K&hởi động"
        '
        'LịchThángToolStripMenuItem
        '
        Me.LịchThángToolStripMenuItem.Name = "LịchThángToolStripMenuItem"
        Me.LịchThángToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.LịchThángToolStripMenuItem.Text = "&Lịch tháng"
        '
        'ĐóngToolStripMenuItem
        '
        Me.ĐóngToolStripMenuItem.Name = "ĐóngToolStripMenuItem"
        Me.ĐóngToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.ĐóngToolStripMenuItem.Text = "Đó&ng"
        '
        'TácGiảToolStripMenuItem
        '
        Me.TácGiảToolStripMenuItem.Name = "TácGiảToolStripMenuItem"
        Me.TácGiảToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.TácGiảToolStripMenuItem.Text = "&Tác giả"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.ExitToolStripMenuItem.Text = "Th&oát"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblHolidayAL)
        Me.Panel1.Controls.Add(Me.lblNgayDL)
        Me.Panel1.Controls.Add(Me.lblTucNgu)
        Me.Panel1.Controls.Add(Me.lblHoliday)
        Me.Panel1.Controls.Add(Me.lblThuAnh)
        Me.Panel1.Controls.Add(Me.lblGioPhut)
        Me.Panel1.Controls.Add(Me.lblThuViet)
        Me.Panel1.Controls.Add(Me.lblThangDLAnh)
        Me.Panel1.Controls.Add(Me.lblThangDLViet)
        Me.Panel1.Controls.Add(Me.lblNamAL)
        Me.Panel1.Controls.Add(Me.lblNamDL)
        Me.Panel1.Location = New System.Drawing.Point(29, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(392, 309)
        Me.Panel1.TabIndex = 1
        '
        'lblHolidayAL
        '
        Me.lblHolidayAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHolidayAL.Location = New System.Drawing.Point(1, 266)
        Me.lblHolidayAL.Name = "lblHolidayAL"
        Me.lblHolidayAL.Size = New System.Drawing.Size(381, 17)
        Me.lblHolidayAL.TabIndex = 15
        Me.lblHolidayAL.Text = "Quốc Khánh"
        Me.lblHolidayAL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNgayDL
        '
        Me.lblNgayDL.Font = New System.Drawing.Font("Microsoft Sans Serif", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNgayDL.Image = My.Resources.Resources._0101
        Me.lblNgayDL.Location = New System.Drawing.Point(3, 45)
        Me.lblNgayDL.Name = "lblNgayDL"
        Me.lblNgayDL.Size = New System.Drawing.Size(385, 174)
        Me.lblNgayDL.TabIndex = 8
        Me.lblNgayDL.Text = "22"
        Me.lblNgayDL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTucNgu
        '
        Me.lblTucNgu.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTucNgu.Location = New System.Drawing.Point(1, 285)
        Me.lblTucNgu.Name = "lblTucNgu"
        Me.lblTucNgu.Size = New System.Drawing.Size(381, 24)
        Me.lblTucNgu.TabIndex = 14
        Me.lblTucNgu.Text = "Có chí thì nên"
        Me.lblTucNgu.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHoliday
        '
        Me.lblHoliday.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHoliday.Location = New System.Drawing.Point(1, 249)
        Me.lblHoliday.Name = "lblHoliday"
        Me.lblHoliday.Size = New System.Drawing.Size(381, 17)
        Me.lblHoliday.TabIndex = 13
        Me.lblHoliday.Text = "Quốc Khánh"
        Me.lblHoliday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblThuAnh
        '
        Me.lblThuAnh.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblThuAnh.Location = New System.Drawing.Point(249, 219)
        Me.lblThuAnh.Name = "lblThuAnh"
        Me.lblThuAnh.Size = New System.Drawing.Size(133, 30)
        Me.lblThuAnh.TabIndex = 0
        Me.lblThuAnh.Text = "Monday"
        Me.lblThuAnh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGioPhut
        '
        Me.lblGioPhut.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblGioPhut.Location = New System.Drawing.Point(130, 219)
        Me.lblGioPhut.Name = "lblGioPhut"
        Me.lblGioPhut.Size = New System.Drawing.Size(123, 30)
        Me.lblGioPhut.TabIndex = 0
        Me.lblGioPhut.Text = "08:00:00"
        Me.lblGioPhut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblThuViet
        '
        Me.lblThuViet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblThuViet.Location = New System.Drawing.Point(1, 219)
        Me.lblThuViet.Name = "lblThuViet"
        Me.lblThuViet.Size = New System.Drawing.Size(130, 30)
        Me.lblThuViet.TabIndex = 0
        Me.lblThuViet.Text = "THỨ BẢY"
        Me.lblThuViet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblThangDLAnh
        '
        Me.lblThangDLAnh.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblThangDLAnh.Location = New System.Drawing.Point(228, -1)
        Me.lblThangDLAnh.Name = "lblThangDLAnh"
        Me.lblThangDLAnh.Size = New System.Drawing.Size(162, 46)
        Me.lblThangDLAnh.TabIndex = 12
        Me.lblThangDLAnh.Text = "January"
        Me.lblThangDLAnh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblThangDLViet
        '
        Me.lblThangDLViet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblThangDLViet.Location = New System.Drawing.Point(0, -1)
        Me.lblThangDLViet.Name = "lblThangDLViet"
        Me.lblThangDLViet.Size = New System.Drawing.Size(152, 46)
        Me.lblThangDLViet.TabIndex = 11
        Me.lblThangDLViet.Text = "Tháng Tám"
        Me.lblThangDLViet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNamAL
        '
        Me.lblNamAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNamAL.Location = New System.Drawing.Point(149, 21)
        Me.lblNamAL.Name = "lblNamAL"
        Me.lblNamAL.Size = New System.Drawing.Size(83, 24)
        Me.lblNamAL.TabIndex = 10
        Me.lblNamAL.Text = "Kỷ Sửu"
        Me.lblNamAL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNamDL
        '
        Me.lblNamDL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNamDL.Location = New System.Drawing.Point(149, -1)
        Me.lblNamDL.Name = "lblNamDL"
        Me.lblNamDL.Size = New System.Drawing.Size(83, 22)
        Me.lblNamDL.TabIndex = 9
        Me.lblNamDL.Text = "2009"
        Me.lblNamDL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblCanChiThang)
        Me.Panel2.Controls.Add(Me.lblCanChiNgay)
        Me.Panel2.Controls.Add(Me.lblNgayAL)
        Me.Panel2.Controls.Add(Me.lblThangAL)
        Me.Panel2.Location = New System.Drawing.Point(29, 320)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(193, 184)
        Me.Panel2.TabIndex = 2
        '
        'lblCanChiThang
        '
        Me.lblCanChiThang.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCanChiThang.Location = New System.Drawing.Point(0, 146)
        Me.lblCanChiThang.Name = "lblCanChiThang"
        Me.lblCanChiThang.Size = New System.Drawing.Size(190, 32)
        Me.lblCanChiThang.TabIndex = 16
        Me.lblCanChiThang.Text = "Tháng Nhâm Thân"
        Me.lblCanChiThang.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCanChiNgay
        '
        Me.lblCanChiNgay.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCanChiNgay.Location = New System.Drawing.Point(0, 114)
        Me.lblCanChiNgay.Name = "lblCanChiNgay"
        Me.lblCanChiNgay.Size = New System.Drawing.Size(190, 32)
        Me.lblCanChiNgay.TabIndex = 15
        Me.lblCanChiNgay.Text = "Ngày Kỷ Hợi"
        Me.lblCanChiNgay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNgayAL
        '
        Me.lblNgayAL.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblNgayAL.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNgayAL.Location = New System.Drawing.Point(1, 33)
        Me.lblNgayAL.Name = "lblNgayAL"
        Me.lblNgayAL.Size = New System.Drawing.Size(190, 81)
        Me.lblNgayAL.TabIndex = 14
        Me.lblNgayAL.Text = "3"
        Me.lblNgayAL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblThangAL
        '
        Me.lblThangAL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblThangAL.Location = New System.Drawing.Point(0, 1)
        Me.lblThangAL.Name = "lblThangAL"
        Me.lblThangAL.Size = New System.Drawing.Size(190, 32)
        Me.lblThangAL.TabIndex = 13
        Me.lblThangAL.Text = "THÁNG BẢY (Đ)"
        Me.lblThangAL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ScriptControl1)
        Me.Panel3.Controls.Add(Me.RichTextBox1)
        Me.Panel3.Location = New System.Drawing.Point(225, 321)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(195, 181)
        Me.Panel3.TabIndex = 3
        '
        'ScriptControl1
        '
        Me.ScriptControl1.Enabled = True
        Me.ScriptControl1.Location = New System.Drawing.Point(78, 71)
        Me.ScriptControl1.Name = "ScriptControl1"
        Me.ScriptControl1.OcxState = CType(resources.GetObject("ScriptControl1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.ScriptControl1.Size = New System.Drawing.Size(38, 38)
        Me.ScriptControl1.TabIndex = 6
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(195, 181)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = "We are working with RichTextBoxes"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Maroon
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.Controls.Add(Me.btnForward)
        Me.GroupBox1.Controls.Add(Me.btnBack)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 494)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(413, 36)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(0, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Phần mềm kế toán- bán hàng"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.BackColor = System.Drawing.Color.White
        Me.LinkLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LinkLabel2.Location = New System.Drawing.Point(144, 15)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(77, 13)
        Me.LinkLabel2.TabIndex = 6
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "vendor.example"
        '
        'btnForward
        '
        Me.btnForward.Location = New System.Drawing.Point(351, 10)
        Me.btnForward.Name = "btnForward"
        Me.btnForward.Size = New System.Drawing.Size(32, 24)
        Me.btnForward.TabIndex = 5
        Me.btnForward.Text = ">"
        Me.btnForward.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnForward, "Ngày sau")
        Me.btnForward.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.Location = New System.Drawing.Point(224, 9)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(32, 24)
        Me.btnBack.TabIndex = 4
        Me.btnBack.Text = "<"
        Me.btnBack.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnBack, "Ngày trước")
        Me.btnBack.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(186, 14)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(29, 16)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Button2"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(259, 12)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(91, 20)
        Me.DateTimePicker1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.DateTimePicker1, "Chọn ngày")
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(189, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(29, 16)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(395, 18)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(14, 13)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "X"
        Me.ToolTip1.SetToolTip(Me.LinkLabel1, "Đóng")
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Maroon
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(14, 492)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(428, 539)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "RenvaTra"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.ScriptControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents KhởiĐộngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblThuAnh As System.Windows.Forms.Label
    Friend WithEvents lblThuViet As System.Windows.Forms.Label
    Friend WithEvents lblGioPhut As System.Windows.Forms.Label
    Friend WithEvents lblThangDLAnh As System.Windows.Forms.Label
    Friend WithEvents lblThangDLViet As System.Windows.Forms.Label
    Friend WithEvents lblNamAL As System.Windows.Forms.Label
    Friend WithEvents lblNamDL As System.Windows.Forms.Label
    Friend WithEvents lblNgayDL As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblTucNgu As System.Windows.Forms.Label
    Friend WithEvents lblHoliday As System.Windows.Forms.Label
    Friend WithEvents lblNgayAL As System.Windows.Forms.Label
    Friend WithEvents lblThangAL As System.Windows.Forms.Label
    Friend WithEvents lblCanChiThang As System.Windows.Forms.Label
    Friend WithEvents lblCanChiNgay As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnForward As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ĐóngToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TácGiảToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LịchThángToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ScriptControl1 As AxMSScriptControl.AxScriptControl
    Friend WithEvents lblHolidayAL As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
End Class
