''' <summary>
''' Closes itself on the first Timer1 tick, stopping the timer beforehand so no further tick runs.
''' frmqidong_Load starts that timer, but it carries no Handles clause, so it runs only where it is
''' attached to an event or called directly.
''' </summary>
Public Class frmqidong
    Private Shared moduleHandle As Integer
    Private Shared shareReady As Boolean

    Private Declare Function GetModuleHandle Lib "kernel32" Alias "GetModuleHandleA" (ByVal lpModuleName As String) As Integer
    Private Declare Function EC1DB9C1620C48588C4701045B242FA9 Lib "MShare.dll" (ByVal value As Integer) As Boolean
    Private Declare Function F1B0C9B05CF2496c8873B60602A22743 Lib "MShare.dll" (ByVal value1 As Integer, ByVal value2 As Integer, ByVal value3 As Integer, ByVal value4 As Integer, ByVal value5 As Integer) As Boolean

    Private Sub frmqidong_Load(ByVal sender As Object, ByVal e As System.EventArgs)
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Me.Close()
    End Sub

End Class
