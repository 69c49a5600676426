''' <summary>
''' Opens FrmAbout modally. Its Shown handler reads both labels and clicks CmdOk, so ShowDialog
''' returns OK with the title and the assembly's version string captured.
''' </summary>
Public Class FrmAboutTests

    ' 帮助 → 关于 opens the box modally; 确定 closes it.
    <Fact>
    Public Sub The_about_box_shows_the_programs_name_and_version_and_closes_with_OK()
        Dim about As New FrmAbout
        Dim title As String = "", version As String = ""
        AddHandler about.Shown, Sub()
                                    title = about.Label1.Text
                                    version = about.Label2.Text
                                    about.CmdOk.PerformClick()
                                End Sub
        Assert.Equal(DialogResult.OK, about.ShowDialog())
        Assert.Equal("道路三维坐标计算系统", title)
        Assert.Equal(GetType(FrmAbout).Assembly.GetName().Version.ToString(), version)
    End Sub

End Class
