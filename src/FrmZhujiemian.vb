' Main window of the program, a Windows Forms partial class that declares the controls for its
' input tabs and keeps a running clock in the status bar. Loading the form starts Timer1. Timer1's
' Elapsed handler writes the current time into StatusBarPanel2 on each tick. Closing the form
' stops the timer, so the clock runs only between Load and Closed. The exit menu handler closes
' the window, which runs that Closed handler, and the about menu handler shows FrmAbout modally.
' The class also holds an OleDb connection and adapter, Double working values, query state, shared
' flags and three native function imports.
Imports System.IO      '文件操作程序必须的程序库
Imports System.Data.SqlClient '数据库操作使用的类库
Imports System.Drawing.Printing '打印程序引用的库
Imports System.Drawing.Drawing2D
Partial Public Class FrmZhujiemian
    Inherits System.Windows.Forms.Form
#Region " Windows 窗体设计器生成的代码 "

    ''' <summary>
    ''' Each control field is declared WithEvents, so any method in this class can subscribe to its
    ''' events with a Handles clause. Assigning a new object to one of these fields moves those
    ''' Handles subscriptions to the new object.
    ''' </summary>
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TlBtn_Open As System.Windows.Forms.ToolBarButton
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Cbo_LR_R As System.Windows.Forms.ComboBox
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Cbo_LR_Zhuanxiang As System.Windows.Forms.ComboBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Cbo_JD_zhuanxiang As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents Cbo_R12L_zhuanxiang As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_R12L_R1 As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_R12L_R2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Cbo_R12A_zhuanxiang As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_R12A_R1 As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_R12A_R2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents TabPage_R1LA As System.Windows.Forms.TabPage
    Friend WithEvents Cbo_R1LA_zhuanxiang As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_R1LA_R2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Cbo_R1LA_R1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    ''' <summary>
    ''' Zdy_Button and Zdytext are controls defined in the project's own 道路三维坐标计算系统 namespace, not
    ''' in System.Windows.Forms. Their behaviour is whatever those classes implement, not that of
    ''' the standard Button and TextBox.
    ''' </summary>
    Friend WithEvents Cmd_R1LA_jisuan As 道路三维坐标计算系统.Zdy_Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents TabPage_R2LA As System.Windows.Forms.TabPage
    Friend WithEvents Cbo_R2LA_R1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Cbo_R2LA_zhuanxiang As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Cbo_R2LA_R2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Cmd_R2LA_jisuan As 道路三维坐标计算系统.Zdy_Button
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label116 As System.Windows.Forms.Label
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Cmd_fansuanfangweijiao As 道路三维坐标计算系统.Zdy_Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents GBo_XY As System.Windows.Forms.GroupBox
    Friend WithEvents Tab_Biaogaoshezhi As System.Windows.Forms.TabControl
    ''' <summary>
    ''' The StatusBar uses the panel-based layout, and its two panels are addressed by field name.
    ''' StatusBarPanel2 is the one the timer handler overwrites with the clock text.
    ''' </summary>
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    ''' <summary>
    ''' Timer1_Elapsed replaces this panel's Text on every tick, so any text placed here by other
    ''' code lasts at most until the next tick.
    ''' </summary>
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Chk_Pingmian_Guanlian As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Zdytext2 As 道路三维坐标计算系统.Zdytext
    Friend WithEvents Zdytext3 As 道路三维坐标计算系统.Zdytext
    Friend WithEvents Zdytext1 As 道路三维坐标计算系统.Zdytext
    Friend WithEvents Pal_pingmianshuru As System.Windows.Forms.Panel
    Friend WithEvents Grp_qidianshezhi As System.Windows.Forms.GroupBox
    Friend WithEvents Tab_Chaxunzuobiao As System.Windows.Forms.TabControl
    Friend WithEvents Chk_Biaogao_Guanlian As System.Windows.Forms.CheckBox
    Friend WithEvents Tab_biaogao_shuru As System.Windows.Forms.TabControl
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents TabPage30 As System.Windows.Forms.TabPage
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents TabPage31 As System.Windows.Forms.TabPage
    Friend WithEvents Txt_hengpojiakuan_zuohengpo As Zdytext
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents Txt_hengpojiakuan_youhengpo As Zdytext
    ''' <summary>
    ''' Txt_Pobi_1 starts a table of eight numbered rows, each made of four Zdytext boxes:
    ''' Txt_Podu_n, Txt_Kuandu_n, Txt_Pobi_n and Txt_Gaodu_n for n from 1 to 8. The declarations
    ''' below are not in row order, so look fields up by their suffix number rather than by
    ''' position.
    ''' </summary>
    Friend WithEvents Txt_Pobi_1 As Zdytext
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label114 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    ''' <summary>
    ''' Cbo_bianpozongshu sits among the eight numbered rows of boxes, but nothing shown here links
    ''' its value to how many rows are read.
    ''' </summary>
    Friend WithEvents Cbo_bianpozongshu As System.Windows.Forms.ComboBox
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Txt_Gaodu_1 As Zdytext
    Friend WithEvents Txt_Podu_1 As Zdytext
    Friend WithEvents Txt_Kuandu_1 As Zdytext
    Friend WithEvents Txt_Podu_2 As Zdytext
    Friend WithEvents Txt_Kuandu_2 As Zdytext
    Friend WithEvents Txt_Pobi_2 As Zdytext
    Friend WithEvents Txt_Gaodu_2 As Zdytext
    Friend WithEvents Txt_Podu_3 As Zdytext
    Friend WithEvents Txt_Kuandu_3 As Zdytext
    Friend WithEvents Txt_Pobi_3 As Zdytext
    Friend WithEvents Txt_Gaodu_3 As Zdytext
    Friend WithEvents Txt_Podu_4 As Zdytext
    Friend WithEvents Txt_Kuandu_4 As Zdytext
    Friend WithEvents Txt_Pobi_4 As Zdytext
    Friend WithEvents Txt_Gaodu_4 As Zdytext
    Friend WithEvents Txt_Podu_5 As Zdytext
    Friend WithEvents Txt_Kuandu_5 As Zdytext
    Friend WithEvents Txt_Pobi_5 As Zdytext
    Friend WithEvents Txt_Gaodu_5 As Zdytext
    Friend WithEvents Txt_Podu_6 As Zdytext
    Friend WithEvents Txt_Kuandu_6 As Zdytext
    Friend WithEvents Txt_Pobi_6 As Zdytext
    Friend WithEvents Txt_Gaodu_6 As Zdytext
    Friend WithEvents Txt_Kuandu_7 As Zdytext
    Friend WithEvents Txt_Pobi_7 As Zdytext
    Friend WithEvents Txt_Podu_7 As Zdytext
    Friend WithEvents Txt_Gaodu_7 As Zdytext
    Friend WithEvents Txt_Podu_8 As Zdytext
    Friend WithEvents Txt_Gaodu_8 As Zdytext
    Friend WithEvents Txt_Kuandu_8 As Zdytext
    Friend WithEvents Txt_Pobi_8 As Zdytext
    Friend WithEvents TabPage_R12L As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_R12A As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The angle is entered in three separate boxes sharing the Txt_JD_zhuanjiao prefix, with the
    ''' suffixes _du, _fen and _miao. Any reader of the angle has to combine all three.
    ''' </summary>
    Friend WithEvents Txt_JD_zhuanjiao_du As Zdytext
    Friend WithEvents Txt_JD_zhuanjiao_fen As Zdytext
    Friend WithEvents Txt_JD_zhuanjiao_miao As Zdytext
    Friend WithEvents Txt_JD_R As Zdytext
    Friend WithEvents Txt_JD_Ls As Zdytext
    ''' <summary>
    ''' The same three-box split (_du, _fen, _miao) is used for Txt_Qidian_Fangweijiao. In this
    ''' declaration list those boxes appear in reverse suffix order.
    ''' </summary>
    Friend WithEvents Txt_Qidian_Fangweijiao_miao As Zdytext
    Friend WithEvents Txt_Qidian_Fangweijiao_fen As Zdytext
    Friend WithEvents Txt_Qidian_Fangweijiao_du As Zdytext
    Friend WithEvents Txt_Qidian_X As Zdytext
    Friend WithEvents Txt_Qidian_Y As Zdytext
    Friend WithEvents Txt_R12L_L As Zdytext
    Friend WithEvents Txt_R12A_A As Zdytext
    Friend WithEvents Txt_R1LA_L As Zdytext
    Friend WithEvents Txt_R1LA_A As Zdytext
    Friend WithEvents Txt_R2LA_A As Zdytext
    Friend WithEvents Txt_R2LA_L As Zdytext
    Friend WithEvents Txt_duanlian_qi As Zdytext
    Friend WithEvents Txt_duanlian_zhi As Zdytext
    Friend WithEvents Txt_duanlian_laixiangzhuanghao As Zdytext
    Friend WithEvents Txt_duanlian_quxiangzhuanghao As Zdytext
    Friend WithEvents Cbo_luxianquduan As System.Windows.Forms.ComboBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Txt_Zongpo_biaogao As Zdytext
    Friend WithEvents Txt_Zongpo_R As Zdytext
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Txt_LR_Zhuanghao As Zdytext
    Friend WithEvents Txt_JD_Jiaodianzhuanghao As Zdytext
    Friend WithEvents Txt_R12L_zhuanghao As Zdytext
    Friend WithEvents Txt_R12A_zhuanghao As Zdytext
    Friend WithEvents Txt_R1LA_zhuanghao As Zdytext
    Friend WithEvents Txt_Zongpo_zhuanghao As Zdytext
    Friend WithEvents Txt_Hengpojiakuan_zhuanghao As Zdytext
    Friend WithEvents Tab_Pingmian_shuru As System.Windows.Forms.TabControl
    Friend WithEvents Txt_R2LA_zhuanghao As Zdytext
    Friend WithEvents TabPage_Biaogao_jibenziliao As System.Windows.Forms.TabPage
    Friend WithEvents Btn_zuobiao_zhuanghao_wenjian_New As 道路三维坐标计算系统.Zdy_Button
    Friend WithEvents Btn_zuobiao_zhuanghao_wenjian_Delete As 道路三维坐标计算系统.Zdy_Button
    Friend WithEvents Btn_zuobiao_zhuanghao_wenjian_Saveas As 道路三维坐标计算系统.Zdy_Button
    Friend WithEvents Btn_zuobiao_zhuanghao_wenjian_Open As 道路三维坐标计算系统.Zdy_Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Cbo_Gaochamian As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_biaogaojisuan_yes_no As System.Windows.Forms.ComboBox
    Friend WithEvents Txt_Gaocha As Zdytext
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Btn_XYZ_Add As 道路三维坐标计算系统.Zdy_Button
    Friend WithEvents Btn_XYZ_Delete As 道路三维坐标计算系统.Zdy_Button
    Friend WithEvents Btn_XYZ_Qingkong As 道路三维坐标计算系统.Zdy_Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents Txt_Duo_Qi_YouJuli As Zdytext
    Friend WithEvents Txt_Duo_Qi_ZuoJuli As Zdytext
    Friend WithEvents Txt_Duo_Qi_Zhuanghao As Zdytext
    ''' <summary>
    ''' Txt_Duo_Du, Txt_Duo_Fen and Txt_Duo_Miao repeat the three-box angle pattern for the Txt_Duo
    ''' group. They are declared here in the order _miao, _fen, _du.
    ''' </summary>
    Friend WithEvents Txt_Duo_Miao As Zdytext
    Friend WithEvents Txt_Duo_Fen As Zdytext
    Friend WithEvents Txt_Duo_Du As Zdytext
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Cbo_Duo_Paixu As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Duo_julijianbian As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Duo_Zhudian As System.Windows.Forms.ComboBox
    Friend WithEvents Cbo_Duo_Dianwei As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Chk_Duo_BaiQian As System.Windows.Forms.CheckBox
#End Region

#Region "为改窗体定义的Windows 窗体设计器支持所必需的"
    ''' <summary>
    ''' The designer container that holds non-visual components, so they are released together when
    ''' the form is disposed. It is Nothing until it is assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
#End Region

    ''' <summary>
    ''' Public, so other forms and modules can reach this OleDb connection through the form
    ''' instance. Code using it must open it before running commands on it.
    ''' </summary>
    Public Myconnection As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' At class level, Dim declares a Private field. The adapter is therefore reachable only from
    ''' inside this class.
    ''' </summary>
    Dim OleDbDataAdapter1 As System.Data.OleDb.OleDbDataAdapter

    '子窗体定义
    ''' <summary>
    ''' The array is not dimensioned here and stays Nothing until ReDim or assignment. Elements
    ''' are Object, so numbers stored in it are boxed and need conversion when read back.
    ''' </summary>
    Public LR_jisuan() As Object


    '变量定义
    Private zuobiao_zhuanghao_wenjian_biaoji As String
    ''' <summary>
    ''' Bdai_zuo and Bdai_you are a paired left/right-suffixed value, following the _zuo/_you naming
    ''' used elsewhere on this form. Both start at 0 until assigned.
    ''' </summary>
    Private Bdai_zuo As Double
    Private Bdai_you As Double

    ''' <summary>
    ''' Class-level Double fields start at 0, so any calculation that reads these before they are
    ''' set works with zero rather than failing.
    ''' </summary>
    Private BL As Double
    Private BR As Double
    Private B0 As Double
    Private H0 As Double
    ''' <summary>
    ''' HL1 to HL4 and HR1 to HR4 are separate fields rather than arrays. Code that walks the series
    ''' has to name each field, and adding a fifth value means adding both a new field and new code.
    ''' </summary>
    Private HL1 As Double
    Private HL2 As Double
    Private HL3 As Double
    Private HL4 As Double
    Private HR1 As Double
    Private HR2 As Double
    Private HR3 As Double
    Private HR4 As Double

    ''' <summary>
    ''' Query state shared between this form's methods. The two String fields stay Nothing and the
    ''' Double stays 0 until a method assigns them.
    ''' </summary>
    Private Chaxun_zhuanghao_zhuanghao_duanlian As String
    Private Chaxun_zhuanghao_dianwei As String
    Private Chaxun_zhuanghao_juli As Double


#Region "程序A1"

    ''' <summary>
    ''' Declared Shared, so a single copy exists for every instance of FrmZhujiemian, and changes
    ''' made through one instance are seen by all others. The Integer starts at 0 and the two
    ''' Booleans start at False.
    ''' </summary>
    Private Shared WinTrialNagInfo As Integer
    Private Shared TrialWareRunning As Boolean
    Private Shared Checker As Boolean

    ''' <summary>
    ''' Declare binds to the ANSI export of kernel32, and the String argument is marshalled as an
    ''' ANSI string. GetModuleHandleA returns 0 when the named module is not loaded in the current
    ''' process.
    ''' </summary>
    Private Declare Function GetModuleHandleA Lib "kernel32" (ByVal lpModuleName As String) As Integer
    ''' <summary>
    ''' The Alias string is the exported entry-point name looked up in MShare.dll. Renaming the
    ''' Basic-side function therefore does not change which export is bound. The DLL and the export
    ''' are resolved only when the function is first called, so a missing DLL or entry point raises
    ''' an exception at that call, not when the form loads.
    ''' </summary>
    Private Declare Function SetWinTrialWare Lib "MShare.dll" Alias "EC1DB9C1620C48588C4701045B242FA9" (ByVal lockID As Integer) As Boolean
    ''' <summary>
    ''' Takes a lock identifier, an attribute identifier and three reserved Integers, all passed by
    ''' value, and returns a Boolean. It is bound through an alias in the same way as
    ''' SetWinTrialWare.
    ''' </summary>
    Private Declare Function GetTrialWareAttribute Lib "MShare.dll" Alias "F1B0C9B05CF2496c8873B60602A22743" (ByVal lockID As Integer, ByVal attributeId As Integer, ByVal reserved1 As Integer, ByVal reserved2 As Integer, ByVal reserved3 As Integer) As Boolean

#End Region

    ''' <summary>
    ''' Starting the timer in Load means the clock does not tick while the form is being
    ''' constructed. The first update appears after the first interval has elapsed, not immediately.
    ''' </summary>
    Private Sub FrmZhujiemian_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Elapsed receives System.Timers.ElapsedEventArgs, so Timer1 is a System.Timers.Timer. The
    ''' format string produces a four-digit year, a two-digit month and day, and a 24-hour time, so
    ''' 3 p.m. shows as 15, not 03.
    ''' </summary>
    Private Sub Timer1_Elapsed(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles Timer1.Elapsed
        StatusBarPanel2.Text = Format(Now, "yyyy-MM-dd HH:mm:ss")
    End Sub

    ''' <summary>
    ''' Stopping the timer here keeps its Elapsed handler from writing into StatusBarPanel2 after
    ''' the form has closed.
    ''' </summary>
    Private Sub FrmZhujiemian_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' Close raises the form's closing events and then Closed, so the timer is stopped by
    ''' FrmZhujiemian_Closed and this handler does not need to stop it itself.
    ''' </summary>
    Private Sub Menu_File_Exit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_File_Exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' ShowDialog(Me) makes this form the owner of the dialog. The main window is disabled and this
    ''' handler waits until the About window is dismissed.
    ''' </summary>
    Private Sub Menu_Help_About_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Menu_Help_About.Click
        Dim frm As New FrmAbout
        frm.ShowDialog(Me)
    End Sub

End Class
