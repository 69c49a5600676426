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

    <Description("出错是否返回，当为False时不返回，为True时返回"), Category("自定义"), DefaultValue(False)> _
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

    ''' <summary>
    ''' Set only by Zdytext_Enter and cleared by the first following MouseDown, so only that first
    ''' press reselects all the text and later clicks place the caret normally.
    ''' </summary>
    Private select_text As Boolean

    '只允许输入数字、一个小数点（整数时不允许）和位于首位的负号（大于等于0时不允许）
    Private Sub Zdytext_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' The typed character replaces the selection, so the checks test the text that will
        ' remain; for example, with "1.5" fully selected qita is empty and a new "." is accepted.
        Dim qita As String = Me.Text.Remove(Me.SelectionStart, Me.SelectionLength) '输入后保留的其余文字
        Select Case e.KeyChar
            ' Digits leave e.Handled False and are always accepted.
            Case "0"c To "9"c
            Case "."c
                If zhengshu Or qita.IndexOf("."c) >= 0 Then e.Handled = True
            Case "-"c
                ' A minus sign is accepted only at position 0; with text "12", "-" typed with the
                ' caret at 0 passes, but typed at 1 it is rejected.
                If leibie = mleibieType.大于等于0 Or Me.SelectionStart <> 0 Or qita.IndexOf("-"c) >= 0 Then e.Handled = True
            Case Else
                ' Control characters such as Backspace and Ctrl+C pass through, so editing and
                ' clipboard keys still work.
                If Not Char.IsControl(e.KeyChar) Then e.Handled = True
        End Select
    End Sub

    '离开时按leibie、min、max检查数值，出错时提示（show_xinxi）并返回光标（guangbiao_back）
    Private Sub Zdytext_Validated(ByVal sender As Object, ByVal e As System.EventArgs)
        ' An empty box is treated as valid and skips every check.
        If Me.Text = "" Then Exit Sub
        Dim zhi As Double
        Dim xinxi As String = ""
        ' Invariant culture makes "." the decimal separator, matching the only separator KeyPress
        ' accepts.
        If Not Double.TryParse(Me.Text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, zhi) Then
            xinxi = "请输入数值！"
        ElseIf zhengshu And zhi <> Math.Floor(zhi) Then
            xinxi = "请输入整数！"
        Else
            Dim hefa As Boolean
            Select Case leibie
                Case mleibieType.大于等于0
                    hefa = zhi >= 0
                Case mleibieType.大于min且小于max
                    hefa = zhi > min And zhi < max
                Case mleibieType.大于min且小于或等于max
                    hefa = zhi > min And zhi <= max
                Case mleibieType.大于或等于min且小于max
                    hefa = zhi >= min And zhi < max
                Case mleibieType.大于或等于min且小于或等于max
                    hefa = zhi >= min And zhi <= max
                ' Any other leibie value accepts every number that parsed.
                Case Else
                    hefa = True
            End Select
            ' The message is built from the leibie name with min and max substituted; for example,
            ' 大于min且小于max with min 0 and max 10 gives "输入的数值应大于0且小于10！".
            If Not hefa Then xinxi = "输入的数值应" & leibie.ToString().Replace("min", CStr(min)).Replace("max", CStr(max)) & "！"
        End If
        ' With no error nothing else runs, so neither the message nor the cursor return happens.
        If xinxi = "" Then Exit Sub
        ' Showing the message and returning the cursor are independent, so either can happen
        ' without the other.
        If show_xinxi Then MsgBox(xinxi, MsgBoxStyle.Exclamation)
        If guangbiao_back Then
            '焦点转移完成后再把光标返回本控件
            Me.SelectAll()
            ' BeginInvoke needs a window handle, so the queued Select is skipped when none exists.
            If Me.IsHandleCreated Then Me.BeginInvoke(New MethodInvoker(AddressOf Me.Select))
        End If
    End Sub

    Private Sub Zdytext_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Selecting all on entry lets the first keystroke replace the whole value.
        Me.SelectAll()
        select_text = True
    End Sub

    '进入控件的那次鼠标单击不取消全选
    Private Sub Zdytext_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If select_text Then
            Me.SelectAll()
            select_text = False
        End If
    End Sub
End Class
