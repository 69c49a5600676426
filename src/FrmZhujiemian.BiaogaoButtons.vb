' Declares four public WithEvents button fields on the form, so methods of this class can handle
' their events through Handles clauses.
Partial Public Class FrmZhujiemian
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    Public WithEvents Btn_Biaogao_Insert As 道路三维坐标计算系统.Zdy_Button
    Public WithEvents Btn_Biaogao_Delete As 道路三维坐标计算系统.Zdy_Button
    Public WithEvents Btn_Biaogao_Add As 道路三维坐标计算系统.Zdy_Button
    Public WithEvents Btn_Biaogao_Replace As 道路三维坐标计算系统.Zdy_Button

#End Region

End Class
