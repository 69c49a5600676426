' Acts as the application's entry point and main window: shared Main gets the module handle for
' the running assembly's file, passes it to two trial-ware calls, then runs a new instance of this
' form on the message loop. The constructor shows the splash form modally before
' InitializeComponent, so controls are built only after it closes.
Partial Public Class FrmZhujiemian
    Inherits System.Windows.Forms.Form
    '段联DataGridView中行集合
    Dim DGd_xianxingyuansu_Rowcollection As New Collection
    Dim DGd_duanlian_Rowcollection As New Collection
    Dim DGd_zuobiao_zhuanghao_wenjianhuizong_Rowcollection As New Collection
    Dim DGd_zuobiao_zhuanghao_wenjian_Rowcollection As New Collection
    Dim DGd_biaogao_Rowcollection As New Collection
    Dim frmsplash As New frmqidong
    Dim Mysort_chaxun_duo_zhuanghao As New SortedList
    ''' <summary>
    ''' Upper bound 32 gives 33 slots, indices 0 through 32.
    ''' </summary>
    Dim Bianposhuju(32) As String
    Dim Chaxun_zhuanghao_chaxunbianpoleixing As Boolean = False
    ''' <summary>
    ''' Each coordinate array has 21 slots, indices 0 through 20.
    ''' </summary>
    Dim Hengduanmian_X(20) As Double
    Dim Hengduanmian_Z(20) As Double

    Private Shared ah As Integer

    <STAThread()> _
   Public Shared Sub Main()
        ' The handle is shared and starts at zero, so it is fetched only while still unset.
        If ah = 0 Then
            ah = GetModuleHandleA(System.Reflection.Assembly.GetExecutingAssembly().Location)
        End If
        SetWinTrialWare(ah)
        GetTrialWareAttribute(ah, 4649, 2, 0, 1)

        Application.Run(New FrmZhujiemian)

    End Sub

    Public Sub New()
        MyBase.new()
        
        ' Shows the default instance of frmqidong, not the frmsplash field, and blocks until it
        ' closes.
        frmqidong.ShowDialog(Me)

        InitializeComponent()

    End Sub

    'Component overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Public WithEvents Fra_zhujiemian As System.Windows.Forms.GroupBox
    Public WithEvents Tab_Pingmianshezhi As System.Windows.Forms.TabControl
    Public WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents Btn_Pingmian_Qingkong As Zdy_Button
    Public WithEvents Btn_Pingmian_Insert As Zdy_Button
    Public WithEvents Btn_Pingmian_Add As Zdy_Button
    Public WithEvents Btn_Pingmian_Replace As Zdy_Button
    Public WithEvents Btn_Pingmian_Delete As Zdy_Button
    Public WithEvents Button1 As Zdy_Button
    Public WithEvents Button2 As Zdy_Button
    Public WithEvents Button3 As Zdy_Button
    Public WithEvents Button4 As Zdy_Button
    Public WithEvents Button5 As Zdy_Button
    Public WithEvents Button6 As Zdy_Button
    Public WithEvents Btn_Biaogao_Qingkong As Zdy_Button

End Class
