Partial Public Class FrmZhujiemian
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Txt_Duo_zhuangju As Zdytext
    Friend WithEvents Txt_Duo_Zhi_Zhuanghao As Zdytext
    Friend WithEvents Txt_Duo_Zhi_ZuoJuli As Zdytext
    Friend WithEvents Txt_Duo_Zhi_YouJuli As Zdytext
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Cbo_Duo_Zuobianpoleixing As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Duo_Youbianpoleixing As System.Windows.Forms.ComboBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Btn_fangyang_jisuan As Zdy_Button
    Friend WithEvents Btn_fangyang_qingkong As Zdy_Button
    Friend WithEvents Txt_zhijing_X As Zdytext
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Cbo_zhijing_Kongzhidian As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_houshi_Kongzhidian As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Txt_houshi_X As Zdytext
    Friend WithEvents Txt_houshi_Y As Zdytext
    Friend WithEvents Txt_zhijing_Y As Zdytext
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Txt_kongzhidian_Y As Zdytext
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Txt_kongzhidian_X As Zdytext
    Friend WithEvents Txt_kongzhidian_dianhao As Zdytext
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents Btn_Zhuanghao_Chaxun As Zdy_Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents Cbo_dan_bianpoleixing As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Dan_Fen As Zdytext
    Friend WithEvents Txt_Dan_Miao As Zdytext
    Friend WithEvents Txt_Dan_Juli As Zdytext
    Friend WithEvents Txt_Dan_Du As Zdytext
    Friend WithEvents Txt_Dan_Zhuanghao As Zdytext
    Friend WithEvents Cbo_Dan_Dianwei As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Lbl_Y As System.Windows.Forms.Label
    Friend WithEvents Lbl_X As System.Windows.Forms.Label
    Friend WithEvents Lbl_Q As System.Windows.Forms.Label
    Friend WithEvents Lbl_Z As System.Windows.Forms.Label
    Friend WithEvents Cbo_zhuanghao_Bianpoleixing As System.Windows.Forms.ComboBox
    Friend WithEvents lab As System.Windows.Forms.Label
    Friend WithEvents Txt_Zhuanghao_Z As Zdytext
    Friend WithEvents Txt_Zhuanghao_Y As Zdytext
    Friend WithEvents Txt_Zhuanghao_X As Zdytext
    Friend WithEvents Txt_Zhuanghao_Dianhao As Zdytext
    Friend WithEvents Txt_Dan_X As Zdytext
    Friend WithEvents Txt_Dan_Y As Zdytext
    Friend WithEvents Txt_Dan_Z As Zdytext
    Friend WithEvents Txt_Dan_Q As Zdytext
    Friend WithEvents Txt_bianpobianhao As Zdytext
    Friend WithEvents Tab_Zuobiao_zhuanghao As System.Windows.Forms.TabControl
    Friend WithEvents Tab_zuobiao As System.Windows.Forms.TabControl
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Txt_zhuanghao_shejibiaogao As Zdytext
    Friend WithEvents Txt_zhuanghao_gaocha As Zdytext
    Friend WithEvents Txt_zuoyoubianpo_zhidian_zhuanghao As Zdytext
    Friend WithEvents Txt_zuoyoubianpo_qidian_zhuanghao As Zdytext
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents Cbo_zuoyoubianpo_bianpoleixing As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_zuoyoubianpo_zuoyou As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Chaxunfanwei_Juli As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Chaxunfanwei_Qidian As System.Windows.Forms.ComboBox
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Cbo_Chaxunfanwei_Zhidian As System.Windows.Forms.ComboBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Cbo_zhuanghao_zhuanghao As System.Windows.Forms.ComboBox
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Cbo_Chaogaojianbianfangshi As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Chaogaoxuanzhuanzhouweizhi As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Hengpo_yinglujian As Zdytext
    Friend WithEvents Txt_Hengpo_tulujian As Zdytext
    Friend WithEvents Label144 As System.Windows.Forms.Label
    Friend WithEvents Cbo_Hengpoxingshi As System.Windows.Forms.ComboBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label145 As System.Windows.Forms.Label
    Friend WithEvents Label146 As System.Windows.Forms.Label
    Friend WithEvents Cbo_Yinglujian_neice As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Jiakuanjianbianfangshi As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Hengpo_xingchedao As Zdytext
    Friend WithEvents Cbo_Yinglujian_waice As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Tulujian_waice As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Tulujian_neice As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_chaogaozhouweizhi As Zdytext
    Friend WithEvents Grp_chaogao_jiakuan As System.Windows.Forms.GroupBox
    Friend WithEvents Grp_kuandu_hengpo As System.Windows.Forms.GroupBox
    Friend WithEvents TlBtn_New As System.Windows.Forms.ToolBarButton
    Friend WithEvents TlBtn_Delete As System.Windows.Forms.ToolBarButton
    Friend WithEvents TlBtn_Print As System.Windows.Forms.ToolBarButton
    Friend WithEvents TlBtn_XY_shezhi As System.Windows.Forms.ToolBarButton
    Friend WithEvents TlBtn_Z_shezhi As System.Windows.Forms.ToolBarButton
    Friend WithEvents TlBtn_Z_suoding As System.Windows.Forms.ToolBarButton
    Friend WithEvents TlBtn_XYZ_chaxun As System.Windows.Forms.ToolBarButton
    Friend WithEvents TlBtn_Help As System.Windows.Forms.ToolBarButton
    Friend WithEvents TlBtn_XY_suoding As System.Windows.Forms.ToolBarButton
    Friend WithEvents TlBtn_Page As System.Windows.Forms.ToolBarButton
    Friend WithEvents TlBtn_Preview As System.Windows.Forms.ToolBarButton
    Friend WithEvents Dgd_duanlian As DataGrid_d_e
    Friend WithEvents Dgd_zuobiao_zhuanghao_wenjianhuizong As DataGrid_d_e
    Friend WithEvents Dgd_Zuobiao_zhuanghao_wenjian As DataGrid_d_e
    Friend WithEvents Dgd_zuoyoubianpo As DataGrid_d_e
    Friend WithEvents Dgd_kongzhidian As DataGrid_d_e
    Friend WithEvents Dgd_Biaogao As DataGrid_d_e
    Friend WithEvents Dgd_xianxingyuansu As DataGrid_d_e
    Friend WithEvents TlBn_p1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TlBn_p2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TlBn_z1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents TlBn_z2 As System.Windows.Forms.ToolBarButton

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.Menu_File = New System.Windows.Forms.MenuItem
        Me.Menu_File_Exit = New IconMenuItem
        Me.Menu_Help = New System.Windows.Forms.MenuItem
        Me.Menu_Help_About = New IconMenuItem
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.Timer1 = New System.Timers.Timer
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu_File, Me.Menu_Help})
        '
        'Menu_File
        '
        Me.Menu_File.Index = 0
        Me.Menu_File.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu_File_Exit})
        Me.Menu_File.Text = "文件(&F)"
        '
        'Menu_File_Exit
        '
        Me.Menu_File_Exit.Index = 0
        Me.Menu_File_Exit.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Me.Menu_File_Exit.Text = "退出(&X)"
        '
        'Menu_Help
        '
        Me.Menu_Help.Index = 1
        Me.Menu_Help.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu_Help_About})
        Me.Menu_Help.Text = "帮助(&H)"
        '
        'Menu_Help_About
        '
        Me.Menu_Help_About.Index = 0
        Me.Menu_Help_About.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.Menu_Help_About.Text = "关于(&A)"
        '
        'StatusBar1
        '
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(800, 22)
        Me.StatusBar1.TabIndex = 0
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.Text = "就绪"
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.StatusBarPanel2.Width = 160
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        Me.Timer1.SynchronizingObject = Me
        '
        'FrmZhujiemian
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(800, 560)
        Me.Controls.Add(Me.StatusBar1)
        Me.Menu = Me.MainMenu1
        Me.Name = "FrmZhujiemian"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "道路三维坐标计算系统"
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
