<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    ' Main runs as the program starts it: the trial-ware calls, the splash that closes itself,
    ' then the main window, whose clock runs until 文件 → 退出 ends the program.
    <Fact>
    Public Sub Main_shows_the_main_window_with_its_clock_and_exits_from_its_menu()
        Dim program As New Threading.Thread(AddressOf FrmZhujiemian.Main)
        program.SetApartmentState(Threading.ApartmentState.STA)
        program.Start()

        Dim frm As FrmZhujiemian = Nothing
        Dim wait As Stopwatch = Stopwatch.StartNew()
        Do While frm Is Nothing AndAlso wait.Elapsed.TotalSeconds < 20
            Threading.Thread.Sleep(200)
            frm = Application.OpenForms.OfType(Of FrmZhujiemian)().FirstOrDefault()
        Loop
        Assert.NotNull(frm)
        Assert.True(wait.Elapsed.TotalSeconds >= 1.5, "the splash closes itself after about 2 s")

        Dim clock As String = ""
        Do While clock = "" AndAlso wait.Elapsed.TotalSeconds < 30
            Threading.Thread.Sleep(200)
            clock = CStr(frm.Invoke(Function() frm.StatusBarPanel2.Text))
        Loop
        Assert.Equal(Today, Date.Parse(clock).Date)

        frm.Invoke(Sub() frm.Menu_File_Exit.PerformClick())
        Assert.True(program.Join(10000), "the program ends when its window closes")
        Assert.False(frm.Timer1.Enabled)
    End Sub

End Class
