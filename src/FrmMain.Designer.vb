<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMain))
        Me.Lst = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.BtnAdd = New System.Windows.Forms.Button()
        Me.TxtCont = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnChg = New System.Windows.Forms.Button()
        Me.BtnDel = New System.Windows.Forms.Button()
        Me.Tmr = New System.Windows.Forms.Timer(Me.components)
        Me.NtfIco = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MenuNIcon = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuNtf_Show = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNtf_Hide = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNtf_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TxtHour = New System.Windows.Forms.ComboBox()
        Me.TxtMint = New System.Windows.Forms.ComboBox()
        Me.StrpStat = New System.Windows.Forms.StatusStrip()
        Me.LblStat = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuTop = New System.Windows.Forms.MenuStrip()
        Me.Menu_Optn = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Optn_Min = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Optn_Exit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Tool = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Tool_NoSrch = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Cfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Cfg_Cfg = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_About_Help = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_About_Update = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_About_About = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrpItemManage = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GrpClock = New System.Windows.Forms.GroupBox()
        Me.BtnRmdAply = New System.Windows.Forms.Button()
        Me.ChkRmd4 = New System.Windows.Forms.CheckBox()
        Me.ChkRmd3 = New System.Windows.Forms.CheckBox()
        Me.TxtRmdTmrs = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtRmdItv = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtRmdBf = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ChkRmd2 = New System.Windows.Forms.CheckBox()
        Me.ChkRmd1 = New System.Windows.Forms.CheckBox()
        Me.BtnRingPlay = New System.Windows.Forms.Button()
        Me.LstRing = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TmrRef = New System.Windows.Forms.Timer(Me.components)
        Me.MenuNIcon.SuspendLayout()
        Me.StrpStat.SuspendLayout()
        Me.MenuTop.SuspendLayout()
        Me.GrpItemManage.SuspendLayout()
        Me.GrpClock.SuspendLayout()
        Me.SuspendLayout()
        '
        'Lst
        '
        Me.Lst.FormattingEnabled = True
        Me.Lst.ItemHeight = 12
        Me.Lst.Location = New System.Drawing.Point(12, 152)
        Me.Lst.Name = "Lst"
        Me.Lst.Size = New System.Drawing.Size(470, 232)
        Me.Lst.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(124, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "小时"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(206, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(17, 12)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "分"
        '
        'BtnAdd
        '
        Me.BtnAdd.Location = New System.Drawing.Point(6, 73)
        Me.BtnAdd.Name = "BtnAdd"
        Me.BtnAdd.Size = New System.Drawing.Size(60, 23)
        Me.BtnAdd.TabIndex = 5
        Me.BtnAdd.Text = "添加"
        Me.BtnAdd.UseVisualStyleBackColor = True
        '
        'TxtCont
        '
        Me.TxtCont.Location = New System.Drawing.Point(71, 46)
        Me.TxtCont.Name = "TxtCont"
        Me.TxtCont.Size = New System.Drawing.Size(155, 21)
        Me.TxtCont.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 12)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "提醒内容："
        '
        'BtnChg
        '
        Me.BtnChg.Location = New System.Drawing.Point(86, 73)
        Me.BtnChg.Name = "BtnChg"
        Me.BtnChg.Size = New System.Drawing.Size(60, 23)
        Me.BtnChg.TabIndex = 8
        Me.BtnChg.Text = "修改"
        Me.BtnChg.UseVisualStyleBackColor = True
        '
        'BtnDel
        '
        Me.BtnDel.Location = New System.Drawing.Point(166, 73)
        Me.BtnDel.Name = "BtnDel"
        Me.BtnDel.Size = New System.Drawing.Size(60, 23)
        Me.BtnDel.TabIndex = 9
        Me.BtnDel.Text = "删除"
        Me.BtnDel.UseVisualStyleBackColor = True
        '
        'Tmr
        '
        Me.Tmr.Interval = 60000
        '
        'NtfIco
        '
        Me.NtfIco.ContextMenuStrip = Me.MenuNIcon
        Me.NtfIco.Icon = CType(resources.GetObject("NtfIco.Icon"), System.Drawing.Icon)
        Me.NtfIco.Text = "QQ农场倒计时提醒辅助器"
        Me.NtfIco.Visible = True
        '
        'MenuNIcon
        '
        Me.MenuNIcon.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuNtf_Show, Me.MenuNtf_Hide, Me.MenuNtf_Exit})
        Me.MenuNIcon.Name = "MenuNIcon"
        Me.MenuNIcon.Size = New System.Drawing.Size(95, 70)
        '
        'MenuNtf_Show
        '
        Me.MenuNtf_Show.Name = "MenuNtf_Show"
        Me.MenuNtf_Show.Size = New System.Drawing.Size(94, 22)
        Me.MenuNtf_Show.Text = "显示"
        '
        'MenuNtf_Hide
        '
        Me.MenuNtf_Hide.Name = "MenuNtf_Hide"
        Me.MenuNtf_Hide.Size = New System.Drawing.Size(94, 22)
        Me.MenuNtf_Hide.Text = "隐藏"
        '
        'MenuNtf_Exit
        '
        Me.MenuNtf_Exit.Name = "MenuNtf_Exit"
        Me.MenuNtf_Exit.Size = New System.Drawing.Size(94, 22)
        Me.MenuNtf_Exit.Text = "退出"
        '
        'TxtHour
        '
        Me.TxtHour.FormattingEnabled = True
        Me.TxtHour.Location = New System.Drawing.Point(71, 20)
        Me.TxtHour.Name = "TxtHour"
        Me.TxtHour.Size = New System.Drawing.Size(53, 20)
        Me.TxtHour.TabIndex = 10
        Me.TxtHour.Text = "0"
        '
        'TxtMint
        '
        Me.TxtMint.FormattingEnabled = True
        Me.TxtMint.Location = New System.Drawing.Point(153, 20)
        Me.TxtMint.Name = "TxtMint"
        Me.TxtMint.Size = New System.Drawing.Size(53, 20)
        Me.TxtMint.TabIndex = 11
        Me.TxtMint.Text = "0"
        '
        'StrpStat
        '
        Me.StrpStat.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LblStat})
        Me.StrpStat.Location = New System.Drawing.Point(0, 387)
        Me.StrpStat.Name = "StrpStat"
        Me.StrpStat.Size = New System.Drawing.Size(494, 22)
        Me.StrpStat.TabIndex = 12
        '
        'LblStat
        '
        Me.LblStat.Name = "LblStat"
        Me.LblStat.Size = New System.Drawing.Size(113, 17)
        Me.LblStat.Text = "当前状态：运行中。"
        '
        'MenuTop
        '
        Me.MenuTop.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Optn, Me.Menu_Tool, Me.Menu_Cfg, Me.Menu_About})
        Me.MenuTop.Location = New System.Drawing.Point(0, 0)
        Me.MenuTop.Name = "MenuTop"
        Me.MenuTop.Size = New System.Drawing.Size(494, 24)
        Me.MenuTop.TabIndex = 13
        Me.MenuTop.Text = "MenuStrip1"
        '
        'Menu_Optn
        '
        Me.Menu_Optn.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Optn_Min, Me.Menu_Optn_Exit})
        Me.Menu_Optn.Name = "Menu_Optn"
        Me.Menu_Optn.Size = New System.Drawing.Size(41, 20)
        Me.Menu_Optn.Text = "操作"
        '
        'Menu_Optn_Min
        '
        Me.Menu_Optn_Min.Name = "Menu_Optn_Min"
        Me.Menu_Optn_Min.Size = New System.Drawing.Size(152, 22)
        Me.Menu_Optn_Min.Text = "最小化"
        '
        'Menu_Optn_Exit
        '
        Me.Menu_Optn_Exit.Name = "Menu_Optn_Exit"
        Me.Menu_Optn_Exit.Size = New System.Drawing.Size(152, 22)
        Me.Menu_Optn_Exit.Text = "退出"
        '
        'Menu_Tool
        '
        Me.Menu_Tool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Tool_NoSrch})
        Me.Menu_Tool.Name = "Menu_Tool"
        Me.Menu_Tool.Size = New System.Drawing.Size(41, 20)
        Me.Menu_Tool.Text = "工具"
        '
        'Menu_Tool_NoSrch
        '
        Me.Menu_Tool_NoSrch.Name = "Menu_Tool_NoSrch"
        Me.Menu_Tool_NoSrch.Size = New System.Drawing.Size(152, 22)
        Me.Menu_Tool_NoSrch.Text = "号码综合查询"
        '
        'Menu_Cfg
        '
        Me.Menu_Cfg.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Cfg_Cfg})
        Me.Menu_Cfg.Name = "Menu_Cfg"
        Me.Menu_Cfg.Size = New System.Drawing.Size(41, 20)
        Me.Menu_Cfg.Text = "设置"
        '
        'Menu_Cfg_Cfg
        '
        Me.Menu_Cfg_Cfg.Name = "Menu_Cfg_Cfg"
        Me.Menu_Cfg_Cfg.Size = New System.Drawing.Size(152, 22)
        Me.Menu_Cfg_Cfg.Text = "基本设置"
        '
        'Menu_About
        '
        Me.Menu_About.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_About_Help, Me.Menu_About_Update, Me.Menu_About_About})
        Me.Menu_About.Name = "Menu_About"
        Me.Menu_About.Size = New System.Drawing.Size(41, 20)
        Me.Menu_About.Text = "帮助"
        '
        'Menu_About_Help
        '
        Me.Menu_About_Help.Name = "Menu_About_Help"
        Me.Menu_About_Help.Size = New System.Drawing.Size(152, 22)
        Me.Menu_About_Help.Text = "使用帮助"
        '
        'Menu_About_Update
        '
        Me.Menu_About_Update.Name = "Menu_About_Update"
        Me.Menu_About_Update.Size = New System.Drawing.Size(152, 22)
        Me.Menu_About_Update.Text = "查看更新"
        '
        'Menu_About_About
        '
        Me.Menu_About_About.Name = "Menu_About_About"
        Me.Menu_About_About.Size = New System.Drawing.Size(152, 22)
        Me.Menu_About_About.Text = "关于本程序"
        '
        'GrpItemManage
        '
        Me.GrpItemManage.Controls.Add(Me.Label10)
        Me.GrpItemManage.Controls.Add(Me.Label1)
        Me.GrpItemManage.Controls.Add(Me.Label2)
        Me.GrpItemManage.Controls.Add(Me.BtnAdd)
        Me.GrpItemManage.Controls.Add(Me.TxtMint)
        Me.GrpItemManage.Controls.Add(Me.TxtCont)
        Me.GrpItemManage.Controls.Add(Me.TxtHour)
        Me.GrpItemManage.Controls.Add(Me.Label3)
        Me.GrpItemManage.Controls.Add(Me.BtnDel)
        Me.GrpItemManage.Controls.Add(Me.BtnChg)
        Me.GrpItemManage.Location = New System.Drawing.Point(12, 27)
        Me.GrpItemManage.Name = "GrpItemManage"
        Me.GrpItemManage.Size = New System.Drawing.Size(232, 119)
        Me.GrpItemManage.TabIndex = 14
        Me.GrpItemManage.TabStop = False
        Me.GrpItemManage.Text = "记录管理"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 12)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "成熟时间："
        '
        'GrpClock
        '
        Me.GrpClock.Controls.Add(Me.BtnRmdAply)
        Me.GrpClock.Controls.Add(Me.ChkRmd4)
        Me.GrpClock.Controls.Add(Me.ChkRmd3)
        Me.GrpClock.Controls.Add(Me.TxtRmdTmrs)
        Me.GrpClock.Controls.Add(Me.Label9)
        Me.GrpClock.Controls.Add(Me.Label8)
        Me.GrpClock.Controls.Add(Me.TxtRmdItv)
        Me.GrpClock.Controls.Add(Me.Label7)
        Me.GrpClock.Controls.Add(Me.Label6)
        Me.GrpClock.Controls.Add(Me.TxtRmdBf)
        Me.GrpClock.Controls.Add(Me.Label5)
        Me.GrpClock.Controls.Add(Me.ChkRmd2)
        Me.GrpClock.Controls.Add(Me.ChkRmd1)
        Me.GrpClock.Controls.Add(Me.BtnRingPlay)
        Me.GrpClock.Controls.Add(Me.LstRing)
        Me.GrpClock.Controls.Add(Me.Label4)
        Me.GrpClock.Location = New System.Drawing.Point(250, 27)
        Me.GrpClock.Name = "GrpClock"
        Me.GrpClock.Size = New System.Drawing.Size(232, 119)
        Me.GrpClock.TabIndex = 15
        Me.GrpClock.TabStop = False
        Me.GrpClock.Text = "提醒设置"
        '
        'BtnRmdAply
        '
        Me.BtnRmdAply.Location = New System.Drawing.Point(176, 71)
        Me.BtnRmdAply.Name = "BtnRmdAply"
        Me.BtnRmdAply.Size = New System.Drawing.Size(50, 42)
        Me.BtnRmdAply.TabIndex = 15
        Me.BtnRmdAply.Text = "应用"
        Me.BtnRmdAply.UseVisualStyleBackColor = True
        '
        'ChkRmd4
        '
        Me.ChkRmd4.AutoSize = True
        Me.ChkRmd4.Location = New System.Drawing.Point(98, 97)
        Me.ChkRmd4.Name = "ChkRmd4"
        Me.ChkRmd4.Size = New System.Drawing.Size(72, 16)
        Me.ChkRmd4.TabIndex = 14
        Me.ChkRmd4.Text = "图标闪烁"
        Me.ChkRmd4.UseVisualStyleBackColor = True
        '
        'ChkRmd3
        '
        Me.ChkRmd3.AutoSize = True
        Me.ChkRmd3.Checked = True
        Me.ChkRmd3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkRmd3.Location = New System.Drawing.Point(8, 97)
        Me.ChkRmd3.Name = "ChkRmd3"
        Me.ChkRmd3.Size = New System.Drawing.Size(72, 16)
        Me.ChkRmd3.TabIndex = 13
        Me.ChkRmd3.Text = "气泡提醒"
        Me.ChkRmd3.UseVisualStyleBackColor = True
        '
        'TxtRmdTmrs
        '
        Me.TxtRmdTmrs.Location = New System.Drawing.Point(182, 20)
        Me.TxtRmdTmrs.Name = "TxtRmdTmrs"
        Me.TxtRmdTmrs.ReadOnly = True
        Me.TxtRmdTmrs.Size = New System.Drawing.Size(30, 21)
        Me.TxtRmdTmrs.TabIndex = 12
        Me.TxtRmdTmrs.Text = "3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(212, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(17, 12)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "次"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(159, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(17, 12)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "秒"
        '
        'TxtRmdItv
        '
        Me.TxtRmdItv.Location = New System.Drawing.Point(129, 20)
        Me.TxtRmdItv.Name = "TxtRmdItv"
        Me.TxtRmdItv.Size = New System.Drawing.Size(30, 21)
        Me.TxtRmdItv.TabIndex = 9
        Me.TxtRmdItv.Text = "30"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(100, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "间隔"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(65, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "分钟"
        '
        'TxtRmdBf
        '
        Me.TxtRmdBf.Location = New System.Drawing.Point(35, 20)
        Me.TxtRmdBf.Name = "TxtRmdBf"
        Me.TxtRmdBf.Size = New System.Drawing.Size(30, 21)
        Me.TxtRmdBf.TabIndex = 6
        Me.TxtRmdBf.Text = "1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "提前"
        '
        'ChkRmd2
        '
        Me.ChkRmd2.AutoSize = True
        Me.ChkRmd2.Location = New System.Drawing.Point(98, 75)
        Me.ChkRmd2.Name = "ChkRmd2"
        Me.ChkRmd2.Size = New System.Drawing.Size(72, 16)
        Me.ChkRmd2.TabIndex = 4
        Me.ChkRmd2.Text = "弹出提示"
        Me.ChkRmd2.UseVisualStyleBackColor = True
        '
        'ChkRmd1
        '
        Me.ChkRmd1.AutoSize = True
        Me.ChkRmd1.Location = New System.Drawing.Point(8, 75)
        Me.ChkRmd1.Name = "ChkRmd1"
        Me.ChkRmd1.Size = New System.Drawing.Size(84, 16)
        Me.ChkRmd1.TabIndex = 3
        Me.ChkRmd1.Text = "弹出本窗口"
        Me.ChkRmd1.UseVisualStyleBackColor = True
        '
        'BtnRingPlay
        '
        Me.BtnRingPlay.Location = New System.Drawing.Point(182, 45)
        Me.BtnRingPlay.Name = "BtnRingPlay"
        Me.BtnRingPlay.Size = New System.Drawing.Size(44, 23)
        Me.BtnRingPlay.TabIndex = 2
        Me.BtnRingPlay.Text = "试听"
        Me.BtnRingPlay.UseVisualStyleBackColor = True
        '
        'LstRing
        '
        Me.LstRing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LstRing.FormattingEnabled = True
        Me.LstRing.Location = New System.Drawing.Point(71, 47)
        Me.LstRing.Name = "LstRing"
        Me.LstRing.Size = New System.Drawing.Size(105, 20)
        Me.LstRing.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "提醒声音："
        '
        'TmrRef
        '
        Me.TmrRef.Interval = 10000
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 409)
        Me.Controls.Add(Me.GrpItemManage)
        Me.Controls.Add(Me.GrpClock)
        Me.Controls.Add(Me.StrpStat)
        Me.Controls.Add(Me.MenuTop)
        Me.Controls.Add(Me.Lst)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuTop
        Me.MaximizeBox = False
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "QQ农场倒计时提醒辅助器 v1.1 Build 091106"
        Me.MenuNIcon.ResumeLayout(False)
        Me.StrpStat.ResumeLayout(False)
        Me.StrpStat.PerformLayout()
        Me.MenuTop.ResumeLayout(False)
        Me.MenuTop.PerformLayout()
        Me.GrpItemManage.ResumeLayout(False)
        Me.GrpItemManage.PerformLayout()
        Me.GrpClock.ResumeLayout(False)
        Me.GrpClock.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Lst As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents BtnAdd As System.Windows.Forms.Button
    Friend WithEvents TxtCont As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnChg As System.Windows.Forms.Button
    Friend WithEvents BtnDel As System.Windows.Forms.Button
    Friend WithEvents Tmr As System.Windows.Forms.Timer
    Friend WithEvents NtfIco As System.Windows.Forms.NotifyIcon
    Friend WithEvents TxtHour As System.Windows.Forms.ComboBox
    Friend WithEvents TxtMint As System.Windows.Forms.ComboBox
    Friend WithEvents StrpStat As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuTop As System.Windows.Forms.MenuStrip
    Friend WithEvents Menu_Optn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Tool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Cfg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrpItemManage As System.Windows.Forms.GroupBox
    Friend WithEvents Menu_About_Help As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_About_About As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrpClock As System.Windows.Forms.GroupBox
    Friend WithEvents LblStat As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents BtnRingPlay As System.Windows.Forms.Button
    Friend WithEvents ChkRmd2 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRmd1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TxtRmdBf As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TxtRmdItv As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents TxtRmdTmrs As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents ChkRmd4 As System.Windows.Forms.CheckBox
    Friend WithEvents ChkRmd3 As System.Windows.Forms.CheckBox
    Friend WithEvents LstRing As System.Windows.Forms.ComboBox
    Friend WithEvents BtnRmdAply As System.Windows.Forms.Button
    Friend WithEvents Menu_About_Update As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuNIcon As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuNtf_Show As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuNtf_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuNtf_Hide As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TmrRef As System.Windows.Forms.Timer
    Friend WithEvents Menu_Optn_Min As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Optn_Exit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Tool_NoSrch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Cfg_Cfg As System.Windows.Forms.ToolStripMenuItem

End Class
