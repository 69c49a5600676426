''' <summary>
''' A Button subclass that hooks its own MouseEnter and MouseLeave events; both handlers are empty,
''' so it behaves like a plain Button.
''' </summary>
Public Class Zdy_Button
   Inherits System.Windows.Forms.Button
#Region "属性的制作"
#End Region

#Region "窗口事件:获取/丢失焦点 ,进入/离开控件,鼠标按下/抬起"
    Private Sub Zdy_Button_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
    End Sub
    Private Sub Zdy_Button_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
    End Sub
#End Region

End Class
