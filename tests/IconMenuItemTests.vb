Imports System.Reflection

Public Class IconMenuItemTests

    ' Draws the item as the menu does, through its OnDrawItem, onto a bitmap.
    Private Shared Function Draw(ByVal item As IconMenuItem, ByVal state As DrawItemState) As Bitmap
        ' The 200 × 24 size matches the bounds handed to OnDrawItem.
        Dim picture As New Bitmap(200, 24)
        Using g As Graphics = Graphics.FromImage(picture)
            Dim e As New DrawItemEventArgs(g, SystemInformation.MenuFont, New Rectangle(0, 0, 200, 24), 0, state)
            ' OnDrawItem is protected, so it is invoked through reflection.
            GetType(IconMenuItem).GetMethod("OnDrawItem", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, {e})
        End Using
        Return picture
    End Function

    Private Shared Function ShortCutText(ByVal item As IconMenuItem) As String
        ' ShortCutText is a non-public instance property, read through reflection.
        Return CStr(GetType(IconMenuItem).GetProperty("ShortCutText", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(item))
    End Function

    <Fact>
    Public Sub The_item_is_highlighted_only_when_selected_and_its_icon_leaves_out_the_transparent_colour()
        Dim icon As New Bitmap(16, 16)
        For x As Integer = 0 To 15
            For y As Integer = 0 To 15
                ' The icon is a red frame 4 px wide around a blue core covering pixels 4 to 11.
                icon.SetPixel(x, y, If(x >= 4 And x < 12 And y >= 4 And y < 12, Color.Blue, Color.Red))
            Next
        Next
        Dim item As New IconMenuItem("退出(&X)", icon)
        Dim normal As Bitmap = Draw(item, DrawItemState.None)
        Dim selected As Bitmap = Draw(item, DrawItemState.Selected Or DrawItemState.Focus)

        ' The icon stands 4 pixels in from the item's corner.
        Assert.Equal(Color.Blue.ToArgb(), normal.GetPixel(12, 12).ToArgb())
        ' Pixel (5, 5) falls on the icon's red frame, so the background must show through there.
        ' Pixel (199, 0) lies outside the icon and checks the fill colour.
        Assert.Equal(SystemColors.Menu.ToArgb(), normal.GetPixel(5, 5).ToArgb())
        Assert.Equal(SystemColors.Menu.ToArgb(), normal.GetPixel(199, 0).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), selected.GetPixel(12, 12).ToArgb())
        ' When selected, the same pixels take the highlight colour instead of the menu colour.
        Assert.Equal(SystemColors.Highlight.ToArgb(), selected.GetPixel(5, 5).ToArgb())
        Assert.Equal(SystemColors.Highlight.ToArgb(), selected.GetPixel(199, 0).ToArgb())
    End Sub

    <Fact>
    Public Sub ShortCutText_names_the_shortcut_and_is_empty_without_one()
        Dim item As New IconMenuItem("新建(&N)")
        ' With no shortcut assigned, the text is empty.
        Assert.Equal("", ShortCutText(item))
        item.Shortcut = Shortcut.CtrlShiftN
        Assert.Equal("Ctrl+Shift+N", ShortCutText(item))
    End Sub

End Class
