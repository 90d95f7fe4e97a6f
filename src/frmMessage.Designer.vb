<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessage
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ListViewGroup1 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("好友", System.Windows.Forms.HorizontalAlignment.Left)
        Dim ListViewGroup2 As System.Windows.Forms.ListViewGroup = New System.Windows.Forms.ListViewGroup("群组", System.Windows.Forms.HorizontalAlignment.Left)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMessage))
        Me.TimerRun = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuIco = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.注册ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.加入QQToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.退出ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbName = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.导出消息列表为ExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.导入消息列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.退出ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.帮助ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.关于ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.使用方法ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.加入QQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.立即注册ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbMessage = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.PanelBQ = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtBQ = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnBQ = New System.Windows.Forms.Button()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.txtFriendName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.txtSecond = New System.Windows.Forms.TextBox()
        Me.DataGridAll = New System.Windows.Forms.DataGridView()
        Me.Num = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Friends = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SendDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SendMessage = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.typ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnRun = New System.Windows.Forms.Button()
        Me.btnAddGrid = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.typ2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TxtSetRepeater = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TxtSetRamdomRep = New System.Windows.Forms.TextBox()
        Me.ChkSetRamdomRep = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ChkSetRepeater = New System.Windows.Forms.CheckBox()
        Me.TxtSetTimeRep = New System.Windows.Forms.TextBox()
        Me.ChkSetTimeRep = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ListView2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FriendMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.刷新好友列表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.获取好友失败加大频率重试ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItemms = New System.Windows.Forms.ToolStripComboBox()
        Me.提示按住CtrlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.Label10 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel10 = New System.Windows.Forms.ToolStripLabel()
        Me.Label11 = New System.Windows.Forms.ToolStripLabel()
        Me.PicRereat = New System.Windows.Forms.ToolStripButton()
        Me.ContextMenuIco.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.PanelBQ.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridAll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FriendMenuStrip.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TimerRun
        '
        Me.TimerRun.Interval = 1000
        Me.TimerRun.Tag = "检测发送时间"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "单击可恢复窗口！"
        Me.NotifyIcon1.BalloonTipTitle = "邦宁QQ"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuIco
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "邦宁网络工作室_定时消息"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuIco
        '
        Me.ContextMenuIco.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.注册ToolStripMenuItem, Me.加入QQToolStripMenuItem1, Me.退出ToolStripMenuItem1})
        Me.ContextMenuIco.Name = "ContextMenuIco"
        Me.ContextMenuIco.Size = New System.Drawing.Size(133, 70)
        '
        '注册ToolStripMenuItem
        '
        Me.注册ToolStripMenuItem.Image = My.Resources.Resources.role_16x16
        Me.注册ToolStripMenuItem.Name = "注册ToolStripMenuItem"
        Me.注册ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.注册ToolStripMenuItem.Text = "注册"
        '
        '加入QQToolStripMenuItem1
        '
        Me.加入QQToolStripMenuItem1.Image = My.Resources.Resources.qq
        Me.加入QQToolStripMenuItem1.Name = "加入QQToolStripMenuItem1"
        Me.加入QQToolStripMenuItem1.Size = New System.Drawing.Size(132, 22)
        Me.加入QQToolStripMenuItem1.Text = "加入QQ群"
        '
        '退出ToolStripMenuItem1
        '
        Me.退出ToolStripMenuItem1.Image = My.Resources.Resources.cancel_16x16
        Me.退出ToolStripMenuItem1.Name = "退出ToolStripMenuItem1"
        Me.退出ToolStripMenuItem1.Size = New System.Drawing.Size(132, 22)
        Me.退出ToolStripMenuItem1.Text = "退出"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 39)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 12)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "欢迎你："
        '
        'lbName
        '
        Me.lbName.AutoSize = True
        Me.lbName.Location = New System.Drawing.Point(61, 39)
        Me.lbName.Name = "lbName"
        Me.lbName.Size = New System.Drawing.Size(29, 12)
        Me.lbName.TabIndex = 19
        Me.lbName.Text = "未知"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.文件ToolStripMenuItem, Me.帮助ToolStripMenuItem, Me.立即注册ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(840, 25)
        Me.MenuStrip1.TabIndex = 28
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        '文件ToolStripMenuItem
        '
        Me.文件ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.导出消息列表为ExcelToolStripMenuItem, Me.导入消息列表ToolStripMenuItem, Me.退出ToolStripMenuItem})
        Me.文件ToolStripMenuItem.Image = My.Resources.Resources.open_16x16
        Me.文件ToolStripMenuItem.Name = "文件ToolStripMenuItem"
        Me.文件ToolStripMenuItem.Size = New System.Drawing.Size(60, 21)
        Me.文件ToolStripMenuItem.Text = "文件"
        '
        '导出消息列表为ExcelToolStripMenuItem
        '
        Me.导出消息列表为ExcelToolStripMenuItem.Image = My.Resources.Resources.undo_16x16
        Me.导出消息列表为ExcelToolStripMenuItem.Name = "导出消息列表为ExcelToolStripMenuItem"
        Me.导出消息列表为ExcelToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.导出消息列表为ExcelToolStripMenuItem.Text = "导出消息列表"
        '
        '导入消息列表ToolStripMenuItem
        '
        Me.导入消息列表ToolStripMenuItem.Image = My.Resources.Resources.drilldown_16x16
        Me.导入消息列表ToolStripMenuItem.Name = "导入消息列表ToolStripMenuItem"
        Me.导入消息列表ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.导入消息列表ToolStripMenuItem.Text = "导入消息列表"
        '
        '退出ToolStripMenuItem
        '
        Me.退出ToolStripMenuItem.Image = My.Resources.Resources.cancel_16x16
        Me.退出ToolStripMenuItem.Name = "退出ToolStripMenuItem"
        Me.退出ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.退出ToolStripMenuItem.Text = "退出"
        '
        '帮助ToolStripMenuItem
        '
        Me.帮助ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.关于ToolStripMenuItem, Me.使用方法ToolStripMenuItem, Me.加入QQToolStripMenuItem})
        Me.帮助ToolStripMenuItem.Image = My.Resources.Resources.feature_16x16
        Me.帮助ToolStripMenuItem.Name = "帮助ToolStripMenuItem"
        Me.帮助ToolStripMenuItem.Size = New System.Drawing.Size(88, 21)
        Me.帮助ToolStripMenuItem.Text = " 我要帮助"
        '
        '关于ToolStripMenuItem
        '
        Me.关于ToolStripMenuItem.Image = My.Resources.Resources.pictureshapeoutlinecolor_16x16
        Me.关于ToolStripMenuItem.Name = "关于ToolStripMenuItem"
        Me.关于ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.关于ToolStripMenuItem.Text = "关于"
        '
        '使用方法ToolStripMenuItem
        '
        Me.使用方法ToolStripMenuItem.Image = My.Resources.Resources.show_16x16
        Me.使用方法ToolStripMenuItem.Name = "使用方法ToolStripMenuItem"
        Me.使用方法ToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.使用方法ToolStripMenuItem.Text = "使用方法"
        '
        '加入QQToolStripMenuItem
        '
        Me.加入QQToolStripMenuItem.Image = My.Resources.Resources.qq
        Me.加入QQToolStripMenuItem.Name = "加入QQToolStripMenuItem"
        Me.加入QQToolStripMenuItem.Size = New System.Drawing.Size(132, 22)
        Me.加入QQToolStripMenuItem.Text = "加入QQ群"
        '
        '立即注册ToolStripMenuItem
        '
        Me.立即注册ToolStripMenuItem.Image = My.Resources.Resources.role_16x16
        Me.立即注册ToolStripMenuItem.Name = "立即注册ToolStripMenuItem"
        Me.立即注册ToolStripMenuItem.Size = New System.Drawing.Size(84, 21)
        Me.立即注册ToolStripMenuItem.Text = "立即注册"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 311)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 12)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "QQ群："
        '
        'lbMessage
        '
        Me.lbMessage.BackColor = System.Drawing.SystemColors.Control
        Me.lbMessage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lbMessage.Font = New System.Drawing.Font("宋体", 19.0!, System.Drawing.FontStyle.Bold)
        Me.lbMessage.ForeColor = System.Drawing.Color.Red
        Me.lbMessage.Location = New System.Drawing.Point(161, 28)
        Me.lbMessage.Name = "lbMessage"
        Me.lbMessage.ReadOnly = True
        Me.lbMessage.Size = New System.Drawing.Size(677, 29)
        Me.lbMessage.TabIndex = 42
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Right
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte), True)
        Me.TabControl1.Location = New System.Drawing.Point(191, 62)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(647, 400)
        Me.TabControl1.TabIndex = 43
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(621, 392)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "定时发送模式"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PanelBQ)
        Me.GroupBox2.Controls.Add(Me.txtMessage)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.btnBQ)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 59)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(573, 93)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "消息内容"
        '
        'PanelBQ
        '
        Me.PanelBQ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelBQ.Controls.Add(Me.Button3)
        Me.PanelBQ.Controls.Add(Me.PictureBox1)
        Me.PanelBQ.Controls.Add(Me.Label4)
        Me.PanelBQ.Controls.Add(Me.txtBQ)
        Me.PanelBQ.Location = New System.Drawing.Point(190, 22)
        Me.PanelBQ.Name = "PanelBQ"
        Me.PanelBQ.Size = New System.Drawing.Size(274, 81)
        Me.PanelBQ.TabIndex = 10
        Me.PanelBQ.Visible = False
        '
        'Button3
        '
        Me.Button3.Image = My.Resources.Resources.close_16x16
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button3.Location = New System.Drawing.Point(180, 2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(89, 23)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "关闭表情栏"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Biaoqing
        Me.PictureBox1.Location = New System.Drawing.Point(83, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(29, 24)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 12)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "例：[微笑] = " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtBQ
        '
        Me.txtBQ.Location = New System.Drawing.Point(0, 24)
        Me.txtBQ.Multiline = True
        Me.txtBQ.Name = "txtBQ"
        Me.txtBQ.ReadOnly = True
        Me.txtBQ.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBQ.Size = New System.Drawing.Size(269, 52)
        Me.txtBQ.TabIndex = 6
        Me.txtBQ.Text = "[微笑] [撇嘴] [色]   [发呆] [得意]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[流泪] [害羞] [闭嘴] [睡]   [大哭]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[尴尬] [发怒] [调皮] [呲牙] [惊讶]" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[难过] [酷]   [冷汗] [抓狂] [吐]"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Image = My.Resources.Resources.watermark_16x16
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Location = New System.Drawing.Point(18, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 12)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "   消息内容："
        '
        'btnBQ
        '
        Me.btnBQ.Image = My.Resources.Resources.Biaoqing
        Me.btnBQ.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBQ.Location = New System.Drawing.Point(470, 20)
        Me.btnBQ.Name = "btnBQ"
        Me.btnBQ.Size = New System.Drawing.Size(95, 29)
        Me.btnBQ.TabIndex = 15
        Me.btnBQ.Text = "打开表情库"
        Me.btnBQ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnBQ.UseVisualStyleBackColor = True
        '
        'txtMessage
        '
        Me.txtMessage.Location = New System.Drawing.Point(95, 20)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMessage.Size = New System.Drawing.Size(369, 65)
        Me.txtMessage.TabIndex = 11
        Me.txtMessage.Text = "你好！[微笑]"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.txtFriendName)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(573, 47)
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "选择好友"
        '
        'Button5
        '
        Me.Button5.Image = My.Resources.Resources.close_16x16
        Me.Button5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button5.Location = New System.Drawing.Point(487, 18)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(78, 23)
        Me.Button5.TabIndex = 17
        Me.Button5.Text = "清空选择"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button5.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(357, 23)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(120, 16)
        Me.CheckBox1.TabIndex = 16
        Me.CheckBox1.Text = "允许选择多位好友"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'txtFriendName
        '
        Me.txtFriendName.Location = New System.Drawing.Point(95, 18)
        Me.txtFriendName.Name = "txtFriendName"
        Me.txtFriendName.ReadOnly = True
        Me.txtFriendName.Size = New System.Drawing.Size(262, 21)
        Me.txtFriendName.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Image = My.Resources.Resources.usergroup_16x16
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Location = New System.Drawing.Point(6, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 12)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "   选择的好友："
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Location = New System.Drawing.Point(6, 159)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(615, 244)
        Me.TabControl2.TabIndex = 27
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.Button1)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(607, 218)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "立即发送"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(66, 127)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(233, 36)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "*点击按钮后立即发送给您选择的好友" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "如果您选择了多个好友，将逐条发送给他们"
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources.apply_32x32
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(121, 52)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(95, 37)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "立即发送"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage5.Controls.Add(Me.Label6)
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Controls.Add(Me.DataGridAll)
        Me.TabPage5.Controls.Add(Me.btnStop)
        Me.TabPage5.Controls.Add(Me.btnRun)
        Me.TabPage5.Controls.Add(Me.btnAddGrid)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(607, 218)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "定时发送"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 49)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(311, 12)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "待发送的列表:(点击【添加到定时列表】按钮，添加信息)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button2)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox3.Controls.Add(Me.txtSecond)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(595, 49)
        Me.GroupBox3.TabIndex = 29
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "发送时间"
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources.add_16x16
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(487, 14)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(68, 23)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "加时间"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(343, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 12)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "←此时间上+"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(461, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "秒"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(28, 16)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(294, 21)
        Me.DateTimePicker1.TabIndex = 18
        '
        'txtSecond
        '
        Me.txtSecond.Location = New System.Drawing.Point(414, 16)
        Me.txtSecond.Name = "txtSecond"
        Me.txtSecond.Size = New System.Drawing.Size(43, 21)
        Me.txtSecond.TabIndex = 20
        Me.txtSecond.Text = "5"
        '
        'DataGridAll
        '
        Me.DataGridAll.AllowUserToAddRows = False
        Me.DataGridAll.AllowUserToDeleteRows = False
        Me.DataGridAll.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridAll.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridAll.ColumnHeadersHeight = 20
        Me.DataGridAll.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Num, Me.Friends, Me.SendDate, Me.SendMessage, Me.Column4, Me.typ})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridAll.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridAll.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridAll.Location = New System.Drawing.Point(3, 64)
        Me.DataGridAll.Name = "DataGridAll"
        Me.DataGridAll.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridAll.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridAll.RowHeadersWidth = 20
        Me.DataGridAll.RowTemplate.Height = 23
        Me.DataGridAll.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridAll.Size = New System.Drawing.Size(603, 122)
        Me.DataGridAll.TabIndex = 28
        '
        'Num
        '
        Me.Num.DataPropertyName = "Num"
        Me.Num.HeaderText = "编号"
        Me.Num.Name = "Num"
        Me.Num.ReadOnly = True
        Me.Num.Visible = False
        '
        'Friends
        '
        Me.Friends.DataPropertyName = "Friends"
        Me.Friends.FillWeight = 99.02957!
        Me.Friends.HeaderText = "发送到"
        Me.Friends.MinimumWidth = 50
        Me.Friends.Name = "Friends"
        Me.Friends.ReadOnly = True
        Me.Friends.Width = 96
        '
        'SendDate
        '
        Me.SendDate.DataPropertyName = "SendDate"
        Me.SendDate.FillWeight = 7.900448!
        Me.SendDate.HeaderText = "发送时间"
        Me.SendDate.MinimumWidth = 50
        Me.SendDate.Name = "SendDate"
        Me.SendDate.ReadOnly = True
        Me.SendDate.Width = 150
        '
        'SendMessage
        '
        Me.SendMessage.DataPropertyName = "SendMessage"
        Me.SendMessage.FillWeight = 126.9036!
        Me.SendMessage.HeaderText = "消息内容"
        Me.SendMessage.MinimumWidth = 50
        Me.SendMessage.Name = "SendMessage"
        Me.SendMessage.ReadOnly = True
        Me.SendMessage.Width = 224
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "Column4"
        Me.Column4.FillWeight = 265.0449!
        Me.Column4.HeaderText = "操   作"
        Me.Column4.MinimumWidth = 50
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Text = "删除行"
        Me.Column4.ToolTipText = "删除行"
        Me.Column4.UseColumnTextForButtonValue = True
        Me.Column4.Width = 58
        '
        'typ
        '
        Me.typ.DataPropertyName = "typ"
        Me.typ.FillWeight = 1.121565!
        Me.typ.HeaderText = "状态"
        Me.typ.MinimumWidth = 50
        Me.typ.Name = "typ"
        Me.typ.ReadOnly = True
        Me.typ.Width = 50
        '
        'btnStop
        '
        Me.btnStop.Image = My.Resources.Resources.remove_16x16
        Me.btnStop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStop.Location = New System.Drawing.Point(483, 188)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(78, 23)
        Me.btnStop.TabIndex = 26
        Me.btnStop.Text = "停止运行"
        Me.btnStop.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnRun
        '
        Me.btnRun.Image = My.Resources.Resources.next_16x16
        Me.btnRun.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRun.Location = New System.Drawing.Point(378, 188)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(78, 23)
        Me.btnRun.TabIndex = 25
        Me.btnRun.Text = "开始运行"
        Me.btnRun.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'btnAddGrid
        '
        Me.btnAddGrid.Image = My.Resources.Resources.moveup_16x16
        Me.btnAddGrid.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddGrid.Location = New System.Drawing.Point(4, 188)
        Me.btnAddGrid.Name = "btnAddGrid"
        Me.btnAddGrid.Size = New System.Drawing.Size(135, 23)
        Me.btnAddGrid.TabIndex = 13
        Me.btnAddGrid.Text = "添加到定时发送列表"
        Me.btnAddGrid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddGrid.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.DataGridView1)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Button6)
        Me.TabPage3.Controls.Add(Me.Button4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(621, 392)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "发送记录"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGridView1.ColumnHeadersHeight = 20
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewButtonColumn1, Me.typ2})
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.DataGridView1.Location = New System.Drawing.Point(3, 49)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 20
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(612, 337)
        Me.DataGridView1.TabIndex = 29
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "编号"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 99.02957!
        Me.DataGridViewTextBoxColumn2.HeaderText = "发送到"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 96
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 7.900448!
        Me.DataGridViewTextBoxColumn3.HeaderText = "发送时间"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 150
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.FillWeight = 126.9036!
        Me.DataGridViewTextBoxColumn4.HeaderText = "消息内容"
        Me.DataGridViewTextBoxColumn4.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 224
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.FillWeight = 265.0449!
        Me.DataGridViewButtonColumn1.HeaderText = "操   作"
        Me.DataGridViewButtonColumn1.MinimumWidth = 50
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.ReadOnly = True
        Me.DataGridViewButtonColumn1.Text = "删除行"
        Me.DataGridViewButtonColumn1.ToolTipText = "删除行"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 58
        '
        'typ2
        '
        Me.typ2.FillWeight = 1.121565!
        Me.typ2.HeaderText = "状态"
        Me.typ2.MinimumWidth = 50
        Me.typ2.Name = "typ2"
        Me.typ2.ReadOnly = True
        Me.typ2.Width = 50
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Image = My.Resources.Resources.drilldown_16x16
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label18.Location = New System.Drawing.Point(6, 16)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(119, 12)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "本次使用发送记录   "
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Button6
        '
        Me.Button6.Image = My.Resources.Resources.undo_16x16
        Me.Button6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button6.Location = New System.Drawing.Point(473, 11)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(111, 23)
        Me.Button6.TabIndex = 14
        Me.Button6.Text = "导出【未实现]"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Image = My.Resources.Resources.delete_16x16
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(413, 11)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(54, 23)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = "清空"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(621, 392)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "循环/间隔发送"
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.TxtSetRepeater)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.TxtSetRamdomRep)
        Me.Panel1.Controls.Add(Me.ChkSetRamdomRep)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.ChkSetRepeater)
        Me.Panel1.Controls.Add(Me.TxtSetTimeRep)
        Me.Panel1.Controls.Add(Me.ChkSetTimeRep)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(615, 386)
        Me.Panel1.TabIndex = 4
        '
        'TxtSetRepeater
        '
        Me.TxtSetRepeater.Location = New System.Drawing.Point(208, 11)
        Me.TxtSetRepeater.Name = "TxtSetRepeater"
        Me.TxtSetRepeater.Size = New System.Drawing.Size(34, 21)
        Me.TxtSetRepeater.TabIndex = 1
        Me.TxtSetRepeater.Text = "1"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(9, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(317, 12)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "列表内的消息发送完后，间隔指定的时间，继续发送给好友"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(7, 259)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(635, 12)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "例如：消息内容填写""我在##NowTime很想你""，实际发送给好友的内容可能为""我在2015年09月10日11点11分11秒很想你"""
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(5, 296)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(623, 12)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "例如：消息内容填写""你好##Random呵呵##Random吃饭"" ，系统随机选择其中一条发送，实际发送内容可能为：""呵呵"""
        '
        'TxtSetRamdomRep
        '
        Me.TxtSetRamdomRep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TxtSetRamdomRep.Location = New System.Drawing.Point(129, 273)
        Me.TxtSetRamdomRep.Name = "TxtSetRamdomRep"
        Me.TxtSetRamdomRep.Size = New System.Drawing.Size(75, 21)
        Me.TxtSetRamdomRep.TabIndex = 6
        Me.TxtSetRamdomRep.Text = "##Random"
        '
        'ChkSetRamdomRep
        '
        Me.ChkSetRamdomRep.AutoSize = True
        Me.ChkSetRamdomRep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ChkSetRamdomRep.Location = New System.Drawing.Point(7, 277)
        Me.ChkSetRamdomRep.Name = "ChkSetRamdomRep"
        Me.ChkSetRamdomRep.Size = New System.Drawing.Size(300, 16)
        Me.ChkSetRamdomRep.TabIndex = 5
        Me.ChkSetRamdomRep.Text = "在消息内容中,使用             代替随机消息分割"
        Me.ChkSetRamdomRep.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(35, 206)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(65, 12)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "-消息代替-"
        '
        'ChkSetRepeater
        '
        Me.ChkSetRepeater.AutoSize = True
        Me.ChkSetRepeater.Location = New System.Drawing.Point(3, 14)
        Me.ChkSetRepeater.Name = "ChkSetRepeater"
        Me.ChkSetRepeater.Size = New System.Drawing.Size(432, 16)
        Me.ChkSetRepeater.TabIndex = 0
        Me.ChkSetRepeater.Text = "列表内所有消息发送完成后， 间隔      分钟重复发送,（停止运行后失效）"
        Me.ChkSetRepeater.UseVisualStyleBackColor = True
        '
        'TxtSetTimeRep
        '
        Me.TxtSetTimeRep.Location = New System.Drawing.Point(129, 234)
        Me.TxtSetTimeRep.Name = "TxtSetTimeRep"
        Me.TxtSetTimeRep.Size = New System.Drawing.Size(75, 21)
        Me.TxtSetTimeRep.TabIndex = 3
        Me.TxtSetTimeRep.Text = "##NowTime"
        '
        'ChkSetTimeRep
        '
        Me.ChkSetTimeRep.AutoSize = True
        Me.ChkSetTimeRep.Location = New System.Drawing.Point(7, 238)
        Me.ChkSetTimeRep.Name = "ChkSetTimeRep"
        Me.ChkSetTimeRep.Size = New System.Drawing.Size(276, 16)
        Me.ChkSetTimeRep.TabIndex = 2
        Me.ChkSetTimeRep.Text = "在消息内容中,使用             代替当前时间"
        Me.ChkSetTimeRep.UseVisualStyleBackColor = True
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.ListView2.ContextMenuStrip = Me.FriendMenuStrip
        ListViewGroup1.Header = "好友"
        ListViewGroup1.Name = "ListViewGroupFriend"
        ListViewGroup2.Header = "群组"
        ListViewGroup2.Name = "ListViewGroupGroup"
        Me.ListView2.Groups.AddRange(New System.Windows.Forms.ListViewGroup() {ListViewGroup1, ListViewGroup2})
        Me.ListView2.LabelWrap = False
        Me.ListView2.Location = New System.Drawing.Point(0, 62)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(185, 400)
        Me.ListView2.SmallImageList = Me.ImageList1
        Me.ListView2.TabIndex = 45
        Me.ListView2.UseCompatibleStateImageBehavior = False
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "好友列表[右键刷新]"
        Me.ColumnHeader1.Width = 180
        '
        'FriendMenuStrip
        '
        Me.FriendMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.刷新好友列表ToolStripMenuItem, Me.获取好友失败加大频率重试ToolStripMenuItem, Me.提示按住CtrlToolStripMenuItem})
        Me.FriendMenuStrip.Name = "ContextMenuStrip1"
        Me.FriendMenuStrip.Size = New System.Drawing.Size(272, 70)
        '
        '刷新好友列表ToolStripMenuItem
        '
        Me.刷新好友列表ToolStripMenuItem.Image = CType(resources.GetObject("刷新好友列表ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.刷新好友列表ToolStripMenuItem.Name = "刷新好友列表ToolStripMenuItem"
        Me.刷新好友列表ToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.刷新好友列表ToolStripMenuItem.Text = "刷新好友列表"
        '
        '获取好友失败加大频率重试ToolStripMenuItem
        '
        Me.获取好友失败加大频率重试ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItemms})
        Me.获取好友失败加大频率重试ToolStripMenuItem.Image = My.Resources.Resources.refresh_16x16
        Me.获取好友失败加大频率重试ToolStripMenuItem.Name = "获取好友失败加大频率重试ToolStripMenuItem"
        Me.获取好友失败加大频率重试ToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.获取好友失败加大频率重试ToolStripMenuItem.Text = "获取失败?增大频率试试："
        '
        'ToolStripMenuItemms
        '
        Me.ToolStripMenuItemms.AutoSize = False
        Me.ToolStripMenuItemms.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripMenuItemms.Items.AddRange(New Object() {"1000毫秒", "5000毫秒", "10000毫秒"})
        Me.ToolStripMenuItemms.Name = "ToolStripMenuItemms"
        Me.ToolStripMenuItemms.Size = New System.Drawing.Size(200, 25)
        '
        '提示按住CtrlToolStripMenuItem
        '
        Me.提示按住CtrlToolStripMenuItem.Name = "提示按住CtrlToolStripMenuItem"
        Me.提示按住CtrlToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.提示按住CtrlToolStripMenuItem.Text = "提示:按住Ctrl可多选,Shift可范围选择"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "cancel_16x16.png")
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.ToolStripSeparator1, Me.ToolStripLabel3, Me.ToolStripLabel4, Me.Label10, Me.ToolStripLabel6, Me.ToolStripLabel7, Me.ToolStripLabel8, Me.ToolStripLabel9, Me.ToolStripLabel10, Me.Label11, Me.PicRereat})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 472)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(840, 25)
        Me.ToolStrip2.TabIndex = 47
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(44, 22)
        Me.ToolStripLabel2.Text = "状态栏"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripLabel3.Text = "      "
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Image = My.Resources.Resources.historyitem_16x16
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(99, 22)
        Me.ToolStripLabel4.Text = "定时运行状态:"
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(56, 22)
        Me.Label10.Text = "停止运行"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripLabel6.Text = "      "
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Image = My.Resources.Resources.pageorientation_16x16
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Size = New System.Drawing.Size(63, 22)
        Me.ToolStripLabel7.Text = "版本号:"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Size = New System.Drawing.Size(53, 22)
        Me.ToolStripLabel8.Text = "V1.1.1.1"
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripLabel9.Text = "      "
        '
        'ToolStripLabel10
        '
        Me.ToolStripLabel10.Image = My.Resources.Resources.role_16x16
        Me.ToolStripLabel10.Name = "ToolStripLabel10"
        Me.ToolStripLabel10.Size = New System.Drawing.Size(75, 22)
        Me.ToolStripLabel10.Text = "使用版本:"
        '
        'Label11
        '
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 22)
        Me.Label11.Text = "简单方便的免费版"
        '
        'PicRereat
        '
        Me.PicRereat.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.PicRereat.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PicRereat.Image = My.Resources.Resources.refresh_16x16
        Me.PicRereat.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PicRereat.Name = "PicRereat"
        Me.PicRereat.Size = New System.Drawing.Size(23, 22)
        Me.PicRereat.Text = "ToolStripButton1"
        Me.PicRereat.ToolTipText = "循环模式已开启,定时消息发送后，间隔指定时间继续发送" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "点击【停止运行】后失效"
        Me.PicRereat.Visible = False
        '
        'frmMessage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 497)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ListView2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lbMessage)
        Me.Controls.Add(Me.lbName)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMessage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "邦宁QQ专版发送器-消息配置主页面"
        Me.ContextMenuIco.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.PanelBQ.ResumeLayout(False)
        Me.PanelBQ.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DataGridAll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.FriendMenuStrip.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TimerRun As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbName As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 文件ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 帮助ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 立即注册ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 关于ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents 导出消息列表为ExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 导入消息列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 退出ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents 使用方法ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lbMessage As System.Windows.Forms.TextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ChkSetRepeater As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSetTimeRep As System.Windows.Forms.CheckBox
    Friend WithEvents TxtSetRepeater As System.Windows.Forms.TextBox
    Friend WithEvents TxtSetTimeRep As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ChkSetRamdomRep As System.Windows.Forms.CheckBox
    Friend WithEvents TxtSetRamdomRep As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents PanelBQ As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtBQ As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents btnAddGrid As System.Windows.Forms.Button
    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel6 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel7 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel10 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label11 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents PicRereat As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFriendName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents btnBQ As System.Windows.Forms.Button
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents txtSecond As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridAll As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewButtonColumn1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents typ2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FriendMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 刷新好友列表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 获取好友失败加大频率重试ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemms As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents 提示按住CtrlToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContextMenuIco As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 注册ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 加入QQToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 退出ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 加入QQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Num As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Friends As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SendDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SendMessage As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents typ As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
