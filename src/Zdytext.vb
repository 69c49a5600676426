Imports System.ComponentModel

Partial Public Class Zdytext

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器需要此调用。
        InitializeComponent()

        ' Handlers are attached here, once per instance, after InitializeComponent has built the
        ' control.
        AddHandler Me.KeyPress, AddressOf Zdytext_KeyPress
        AddHandler Me.Validated, AddressOf Zdytext_Validated
        AddHandler Me.Enter, AddressOf Zdytext_Enter
        AddHandler Me.MouseDown, AddressOf Zdytext_MouseDown
    End Sub

    <Description("设置类型"), Category("自定义")> _
         Public Property leibie() As mleibieType '设置属性
        Get
            Return Me.mleibie
        End Get
        Set(ByVal Value As mleibieType)
            Me.mleibie = Value
        End Set
    End Property
    Private mleibie As mleibieType

    ''' <summary>
    ''' The min and max setters store any value; neither checks that min is not greater than max.
    ''' </summary>
    <Category("自定义"), Description("最小值")> _
                Public Property min() As Double    '设置属性
        Get
            Return Me.mMin
        End Get
        Set(ByVal Value As Double)
            Me.mMin = Value
        End Set
    End Property
    Private mMin As Double

    <Description("最大值"), Category("自定义")> _
   Public Property max() As Double
        Get
            Return Me.mMax
        End Get
        Set(ByVal Value As Double)
            Me.mMax = Value
        End Set
    End Property
    Private mMax As Double

    ''' <summary>
    ''' DefaultValue matches the field's initial False, so the designer writes this property only
    ''' when it is set to True.
    ''' </summary>
    <Category("自定义"), Description("是否显示出错信息，当为False时不显示，为True时显示"), DefaultValue(False)> _
   Public Property show_xinxi() As Boolean
        Get
            Return Me.mshow_xinxi
        End Get
        Set(ByVal Value As Boolean)
            Me.mshow_xinxi = Value
        End Set
    End Property
    Private mshow_xinxi As Boolean = False '默认为False

    <Description("出错是否返回，当为False时不返回，为True时返回"), Category("自定义"), DefaultValue(True)> _
       Public Property guangbiao_back() As Boolean
        Get
            Return Me.mguangbiao_back
        End Get
        Set(ByVal Value As Boolean)
            Me.mguangbiao_back = Value
        End Set
    End Property
    Private mguangbiao_back As Boolean = False '出错时光标的返回 False离开光标

    <Description("整数为True"), DefaultValue(False), Category("自定义")> _
   Public Property zhengshu() As Boolean
        Get
            Return Me.mzhengshu
        End Get
        Set(ByVal Value As Boolean)
            Me.mzhengshu = Value
        End Set
    End Property
    Private mzhengshu As Boolean = False '

    Private select_text As Boolean
End Class
