''' <summary>
''' Holds only declarations: shared moduleHandle and shareReady fields, the ANSI GetModuleHandle
''' from kernel32, and two MShare.dll functions returning Boolean, one taking a single Integer and
''' the other taking five.
''' </summary>
Public Class Frm_Qingkong_Pingmian_duanlian
    Private Shared moduleHandle As Integer
    Private Shared shareReady As Boolean

    Private Declare Function GetModuleHandle Lib "kernel32" Alias "GetModuleHandleA" (ByVal lpModuleName As String) As Integer
    Private Declare Function EC1DB9C1620C48588C4701045B242FA9 Lib "MShare.dll" (ByVal value As Integer) As Boolean
    Private Declare Function F1B0C9B05CF2496c8873B60602A22743 Lib "MShare.dll" (ByVal value1 As Integer, ByVal value2 As Integer, ByVal value3 As Integer, ByVal value4 As Integer, ByVal value5 As Integer) As Boolean

End Class
