''' <summary>
''' Tests drive DataGrid_d_e with real keyboard input. RunGrid binds a four-row table to the grid
''' and shows it in a form. When the form is shown, a worker thread moves the pointer to the grid's
''' centre and runs the test's steps, which send keys through xdotool and reach the grid through
''' Invoke. Any exception from the steps is stored and the form is closed through Invoke. The
''' exception is rethrown after Application.Run returns, so the test framework sees the failure on
''' its own thread.
''' </summary>
Public Class DataGridTests

    ' Runs the grid in a window under the program's own message loop, while the steps type and
    ' point on the X display as a user does (xdotool) from another thread.
    Private Shared Sub RunGrid(ByVal steps As Action(Of DataGrid_d_e, DataTable))
        Dim table As New DataTable("rows")
        table.Columns.Add("zhuanghao", GetType(Double))
        For i As Integer = 1 To 4
            ' The rows hold 100, 200, 300 and 400 in the single column zhuanghao.
            table.Rows.Add(i * 100.0)
        Next
        Dim frm As New Form
        Dim grid As New DataGrid_d_e With {.Dock = DockStyle.Fill, .DataSource = table}
        frm.Controls.Add(grid)
        Dim failure As Exception = Nothing
        AddHandler frm.Shown, Sub()
                                  Dim centre As Point = grid.PointToScreen(New Point(grid.Width \ 2, grid.Height \ 2))
                                  Dim user As New Threading.Thread(Sub()
                                                                       Try
                                                                           Xdotool("mousemove " & centre.X & " " & centre.Y)
                                                                           steps(grid, table)
                                                                       Catch ex As Exception
                                                                           failure = ex
                                                                       End Try
                                                                       ' This runs after both success and failure, so
                                                                       ' Application.Run always returns. Close must be
                                                                       ' marshalled because the form belongs to the UI
                                                                       ' thread.
                                                                       frm.Invoke(New MethodInvoker(AddressOf frm.Close))
                                                                   End Sub)
                                  grid.Focus()
                                  user.Start()
                              End Sub
        Application.Run(frm)
        If failure IsNot Nothing Then Throw failure
    End Sub

    Private Shared Sub Xdotool(ByVal command As String)
        Process.Start("xdotool", command).WaitForExit()
        ' The 300 ms pause gives the UI thread time to handle the input before the next step or
        ' assertion reads the grid.
        Threading.Thread.Sleep(300)
    End Sub

    <Fact>
    Public Sub Delete_removes_the_selected_row_only_when_Delete_jin_qi_is_False()
        RunGrid(Sub(grid, table)
                    grid.Invoke(Sub() grid.Select(1))
                    Xdotool("key Delete")
                    ' With Delete_jin_qi at its initial value, the key removes nothing.
                    Assert.Equal(4, table.Rows.Count)

                    grid.Delete_jin_qi = False
                    grid.Invoke(Sub() grid.Select(1))
                    Xdotool("key Delete")
                    Assert.Equal(3, table.Rows.Count)
                End Sub)
    End Sub

    <Fact>
    Public Sub Enter_moves_to_the_next_row_only_when_Enter_jin_qi_is_False()
        RunGrid(Sub(grid, table)
                    ' DataGridCell(1, 0) is row 1, column 0. Return keeps the grid on row 1 until
                    ' Enter_jin_qi is False; after that it moves to row 2.
                    grid.Invoke(Sub() grid.CurrentCell = New DataGridCell(1, 0))
                    Xdotool("type 5")
                    Xdotool("key Return")
                    Assert.Equal(1, grid.CurrentRowIndex)

                    grid.Enter_jin_qi = False
                    Xdotool("key Return")
                    Assert.Equal(2, grid.CurrentRowIndex)
                End Sub)
    End Sub

End Class
