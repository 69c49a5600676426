' An About dialog that fills its labels and caption from My.Application.Info when it loads, and
' can launch the system information program. The Cmdsysinfo button calls StartSysInfo.
' StartSysInfo reads values under HKEY_LOCAL_MACHINE through GetKeyValue, which wraps the ANSI
' advapi32 calls to open a key, query a value and close the key. Registry strings come back as a
' full program path or as a folder that gets MSINFO32.EXE appended. If neither lookup works, a
' message box is shown instead of starting a process.
Imports System
Imports System.Runtime.InteropServices

Public Class FrmAbout

    Private Shared moduleHandle As Integer
    Private Shared shareReady As Boolean

    Private Declare Function GetModuleHandle Lib "kernel32" Alias "GetModuleHandleA" (ByVal lpModuleName As String) As Integer
    Private Declare Function EC1DB9C1620C48588C4701045B242FA9 Lib "MShare.dll" (ByVal value As Integer) As Boolean
    Private Declare Function F1B0C9B05CF2496c8873B60602A22743 Lib "MShare.dll" (ByVal value1 As Integer, ByVal value2 As Integer, ByVal value3 As Integer, ByVal value4 As Integer, ByVal value5 As Integer) As Boolean

    ' function declarations for apis
    Private Declare Function RegOpenKeyEx Lib "advapi32" _
                                                                                      Alias "RegOpenKeyExA" _
                                                                                      (ByVal hKey As Integer, _
                                                                                      ByVal lpSubKey As String, _
                                                                                      ByVal ulOptions As Integer, _
                                                                                      ByVal samDesired As Integer, _
                                                                                      ByRef phkResult As Integer) As Integer

    Private Declare Function RegQueryValueEx Lib "advapi32" _
                                                                                      Alias "RegQueryValueExA" _
                                                                                      (ByVal hKey As Integer, _
                                                                                      ByVal lpValueName As String, _
                                                                                      ByVal lpReserved As Integer, _
                                                                                      ByRef lpType As Integer, _
                                                                                      ByVal lpData As String, _
                                                                                      ByRef lpcbData As Integer) As Integer

    Private Declare Function RegCloseKey Lib "advapi32" (ByVal hKey As Integer) As Integer

    ' these are registry specific constants
    Private Const READ_CONTROL As Integer = &H20000
    Private Const KEY_QUERY_VALUE As Short = &H1S
    Private Const KEY_SET_VALUE As Short = &H2S
    Private Const KEY_CREATE_SUB_KEY As Short = &H4S
    Private Const KEY_ENUMERATE_SUB_KEYS As Short = &H8S
    Private Const KEY_NOTIFY As Short = &H10S
    Private Const KEY_CREATE_LINK As Short = &H20S
    ''' <summary>
    ''' The shorts sum to &amp;H3F (1+2+4+8+&amp;H10+&amp;H20), and READ_CONTROL lifts the total to
    ''' &amp;H2003F. The constant is a Double, so GetKeyValue narrows it with CInt before passing it
    ''' as samDesired.
    ''' </summary>
    Private Const KEY_ALL_ACCESS As Double = KEY_QUERY_VALUE + _
                    KEY_SET_VALUE + _
                    KEY_CREATE_SUB_KEY + _
                    KEY_ENUMERATE_SUB_KEYS + _
                    KEY_NOTIFY + _
                    KEY_CREATE_LINK + _
                    READ_CONTROL

    ''' <summary>
    ''' The literal &amp;H80000002 is the predefined HKLM root handle, and it is negative as an
    ''' Integer.
    ''' </summary>
    Private Const HKEY_LOCAL_MACHINE As Integer = &H80000002
    Private Const ERROR_SUCCESS As Short = 0
    Private Const REG_SZ As Short = 1
    Private Const REG_DWORD As Short = 4

    ''' <summary>
    ''' The first lookup reads a directory, and StartSysInfo appends \MSINFO32.EXE to it. The second
    ''' lookup's PATH value is passed to Shell as is.
    ''' </summary>
    Private Const gREGKEYSYSINFOLOC As String = "SOFTWARE\Microsoft\Shared Tools Location"
    Private Const gREGVALSYSINFOLOC As String = "MSINFO"
    Private Const gREGKEYSYSINFO As String = "SOFTWARE\Microsoft\Shared Tools\MSINFO"
    Private Const gREGVALSYSINFO As String = "PATH"

    Private Sub FrmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caption is the prefix 关于 followed by the assembly title, and each label takes one
        ' assembly attribute.
        Me.Text = "关于 " & My.Application.Info.Title
        Label1.Text = My.Application.Info.Title
        Label2.Text = My.Application.Info.Version.ToString()
        Label3.Text = My.Application.Info.Description
        Label4.Text = My.Application.Info.Copyright
    End Sub

    Private Sub CmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdOk.Click
        Me.Close()
    End Sub

    Private Sub Cmdsysinfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmdsysinfo.Click
        Call StartSysInfo()
    End Sub

    Public Sub StartSysInfo()
        Dim SysInfoPath As String = ""
        '先查找系统信息程序的路径及文件名，再查找其所在目录
        If GetKeyValue(HKEY_LOCAL_MACHINE, gREGKEYSYSINFO, gREGVALSYSINFO, SysInfoPath) Then
        ElseIf GetKeyValue(HKEY_LOCAL_MACHINE, gREGKEYSYSINFOLOC, gREGVALSYSINFOLOC, SysInfoPath) _
               AndAlso System.IO.File.Exists(SysInfoPath & "\MSINFO32.EXE") Then
            SysInfoPath = SysInfoPath & "\MSINFO32.EXE"
        Else
            MsgBox("此时系统信息不可用", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' Shell starts the program in a normal window that takes focus.
        Shell(SysInfoPath, AppWinStyle.NormalFocus)
    End Sub

    ''' <summary>
    ''' Returns True whenever the open and query both succeed. KeyVal is set only for REG_SZ and
    ''' REG_DWORD; any other value type still returns True and leaves KeyVal as the caller passed
    ''' it.
    ''' </summary>
    Public Function GetKeyValue(ByVal KeyRoot As Integer, ByVal KeyName As String, ByVal SubKeyRef As String, ByRef KeyVal As String) As Boolean
        Dim hKey As Integer
        Dim KeyValType As Integer
        ' The size is passed ByRef. It goes in as the capacity of the 1024-character buffer and
        ' comes back as the number of bytes written.
        Dim KeyValSize As Integer = 1024
        Dim tmpVal As String = New String(Chr(0), KeyValSize) '为返回值准备的缓冲区
        Dim rc As Integer

        ' If the open fails, the function returns False at once, with no handle to release and
        ' KeyVal untouched.
        If RegOpenKeyEx(KeyRoot, KeyName, 0, CInt(KEY_ALL_ACCESS), hKey) <> ERROR_SUCCESS Then Return False
        rc = RegQueryValueEx(hKey, SubKeyRef, 0, KeyValType, tmpVal, KeyValSize)
        ' The key is closed before rc is tested, so the handle is released on both the success and
        ' failure paths.
        RegCloseKey(hKey) '读取失败时也关闭键
        If rc <> ERROR_SUCCESS Then Return False

        Select Case KeyValType
            Case REG_SZ
                ' The buffer is padded with Chr(0). Splitting on it keeps only the text before the
                ' first terminator.
                KeyVal = tmpVal.Split(Chr(0))(0)
            Case REG_DWORD
                Dim i As Integer
                KeyVal = ""
                ' DWORD bytes are stored low byte first, so reading characters 4 down to 1 builds
                ' the hex digits high byte first. For example, bytes 01 00 00 00 give "00000001",
                ' and CLng plus Format turn that into "1".
                For i = 4 To 1 Step -1 '按字节逆序组成十六进制数
                    KeyVal = KeyVal & Hex(AscW(Mid(tmpVal, i, 1))).PadLeft(2, "0"c)
                Next
                KeyVal = Format(CLng("&h" & KeyVal))
        End Select
        Return True
    End Function

End Class
