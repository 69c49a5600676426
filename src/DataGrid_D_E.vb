' A control that can swallow the Delete and Enter keys: two Boolean properties, both True by
' default and shown under a custom designer category, are read by the ProcessCmdKey override,
' which consumes a key while its flag is set and otherwise passes it on to the base class.
Imports System.ComponentModel

Partial Public Class DataGrid_d_e

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器需要此调用。
        InitializeComponent()
    End Sub

    <Description("禁用Delete键为True，启用Delete键为False"), DefaultValue(True), Category("自定义")> _
    Public Property Delete_jin_qi() As Boolean
        Get
            Return Delete_csw '获得属性值
        End Get
        Set(ByVal Value As Boolean)
            Delete_csw = Value '保存属性值
        End Set
    End Property
    Private Delete_csw As Boolean = True

    <Category("自定义"), Description("禁用Enter键为True，启用Enter键为False"), DefaultValue(True)> _
   Public Property Enter_jin_qi() As Boolean
        Get
            Return Enter_csw
        End Get
        Set(ByVal Value As Boolean)
            Enter_csw = Value
        End Set
    End Property
    Private Enter_csw As Boolean = True

    '禁用时吞掉Delete键和Enter键，编辑单元格时按下的键也经过这里
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' keyData is compared as a whole value, so a modified key such as Shift+Delete differs
        ' from Keys.Delete and still reaches the base; returning True marks the key as handled.
        If (keyData = Keys.Delete And Delete_jin_qi) Or (keyData = Keys.Enter And Enter_jin_qi) Then Return True
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
