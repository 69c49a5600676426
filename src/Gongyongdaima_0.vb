' Shared globals for the whole program: Win32 drive-query declarations from kernel32, and Double
' fields for XYQZ coordinates, relative x, y and b values and the clothoid calculation error.
Imports System.Data.OleDb
Imports System.Drawing.Printing

Module Gongyongdaima_0
    ''' <summary>
    ''' GetDriveTypeA takes a root path such as "C:\" and returns an integer drive-type code.
    ''' </summary>
    Public Declare Function GetDriveType Lib "kernel32" Alias "GetDriveTypeA" (ByVal nDrive As String) As Integer
    Public CurrentDomain As AppDomain = AppDomain.CurrentDomain

    Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Int32

    Public Tongyi_X As Double 'XYQZ坐标的X
    Public Tongyi_Y As Double 'XYQZ坐标的Y
    Public Tongyi_Q As Double 'XYQZ坐标的Q
    Public Tongyi_Z As Double 'XYQZ坐标的Z
    Public huixuanxianjisuanwucha As Double '回旋线的计算的误差
    Public xiangdui_x As Double
    Public xiangdui_y As Double
    Public xiangdui_b As Double
    ''' <summary>
    ''' PI is rounded to ten significant digits, so results computed with it differ slightly from
    ''' Math.PI.
    ''' </summary>
    Public Const PI As Double = 3.141592654
    Public Const O As Double = 1000.0#
End Module
