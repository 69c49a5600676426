''' <summary>
''' Tests the Zdytext numeric box through a subclass, Box, which calls the protected OnKeyPress and
''' OnValidated directly, so most tests need no window. Press reports whether a key was accepted.
''' LeaveWithError reports whether validation reselected the whole text. One test uses a real form
''' to check whether focus comes back after an error.
''' </summary>
Public Class ZdytextTests

    ' Raises the box's own events as typing and leaving it do.
    Private Class Box
        Inherits Zdytext

        Public Function Press(ByVal key As Char) As Boolean
            Dim e As New KeyPressEventArgs(key)
            OnKeyPress(e)
            ' Handled set to True means the box rejected the key.
            Return Not e.Handled
        End Function

        ' True when the box, on leaving, found an error and selected its text again.
        Public Function LeaveWithError(ByVal value As String) As Boolean
            Text = value
            ' The selection is cleared first, so a full selection afterwards can only come from
            ' validation.
            [Select](0, 0)
            OnValidated(EventArgs.Empty)
            Return SelectionLength = value.Length
        End Function
    End Class

    <Fact>
    Public Sub KeyPress_lets_through_only_what_a_number_of_its_kind_holds()
        Dim box As New Box With {.leibie = mleibieType.无}
        Assert.True(box.Press("7"c))
        ' ChrW(8) is Backspace.
        Assert.True(box.Press(ChrW(8)))
        Assert.False(box.Press("a"c))
        Assert.True(box.Press("-"c))
        Assert.True(box.Press("."c))

        box.Text = "-12.5"
        ' With the caret at the end of "-12.5", a second "." or "-" is refused. Once the whole
        ' text is selected, "-" replaces it and is accepted.
        box.Select(box.Text.Length, 0)
        Assert.False(box.Press("."c))
        Assert.False(box.Press("-"c))
        box.SelectAll()
        Assert.True(box.Press("-"c))

        box.zhengshu = True
        box.Text = "12"
        box.Select(2, 0)
        Assert.False(box.Press("."c))

        ' Under 大于等于0, a minus sign is refused even at the start.
        box.leibie = mleibieType.大于等于0
        box.Select(0, 0)
        Assert.False(box.Press("-"c))
    End Sub

    <Theory>
    <InlineData(mleibieType.大于等于0, "0", False)>
    <InlineData(mleibieType.大于等于0, "-0.5", True)>
    <InlineData(mleibieType.大于min且小于max, "1", True)>
    <InlineData(mleibieType.大于min且小于max, "1.01", False)>
    <InlineData(mleibieType.大于min且小于max, "10", True)>
    <InlineData(mleibieType.大于min且小于或等于max, "1", True)>
    <InlineData(mleibieType.大于min且小于或等于max, "10", False)>
    <InlineData(mleibieType.大于或等于min且小于max, "1", False)>
    <InlineData(mleibieType.大于或等于min且小于max, "10", True)>
    <InlineData(mleibieType.大于或等于min且小于或等于max, "1", False)>
    <InlineData(mleibieType.大于或等于min且小于或等于max, "10", False)>
    <InlineData(mleibieType.大于或等于min且小于或等于max, "10.01", True)>
    <InlineData(mleibieType.无, "-1000", False)>
    <InlineData(mleibieType.无, "-", True)>
    Public Sub Validated_checks_the_value_against_leibie_min_and_max(ByVal leibie As mleibieType, ByVal value As String, ByVal isError As Boolean)
        ' With min 1 and max 10, the rows show which bounds each kind excludes. For example,
        ' 大于min且小于max rejects both 1 and 10. Under 无, a lone "-" is an error while "-1000" passes.
        Dim box As New Box With {.leibie = leibie, .min = 1, .max = 10, .guangbiao_back = True}
        Assert.Equal(isError, box.LeaveWithError(value))
    End Sub

    <Fact>
    Public Sub Validated_refuses_a_fraction_where_zhengshu_is_set()
        Dim box As New Box With {.leibie = mleibieType.无, .guangbiao_back = True}
        Assert.False(box.LeaveWithError("12.5"))
        box.zhengshu = True
        Assert.True(box.LeaveWithError("12.5"))
        Assert.False(box.LeaveWithError("12"))
    End Sub

    <Fact>
    Public Sub On_an_error_the_cursor_returns_only_with_guangbiao_back_and_an_empty_box_passes()
        Using frm As New Form
            Dim box As New Zdytext With {.leibie = mleibieType.大于min且小于max, .min = 0, .max = 100}
            Dim other As New TextBox With {.Top = 40}
            frm.Controls.Add(box)
            frm.Controls.Add(other)
            frm.Show()
            Application.DoEvents()

            ' Each tuple holds the text, guangbiao_back, and whether the box keeps focus. "150"
            ' exceeds max 100, so with guangbiao_back the focus returns with all three characters
            ' selected; without it, the focus leaves. Empty text passes.
            For Each test As Tuple(Of String, Boolean, Boolean) In {Tuple.Create("150", True, True), Tuple.Create("150", False, False), Tuple.Create("", True, False)}
                box.Text = test.Item1
                box.guangbiao_back = test.Item2
                box.Focus()
                Application.DoEvents()
                Assert.True(box.Focused)
                other.Focus()
                Application.DoEvents()
                Assert.Equal(test.Item3, box.Focused)
                If test.Item3 Then Assert.Equal(3, box.SelectionLength)
            Next

            ' The form designer writes guangbiao_back only when it differs from its default.
            Dim prop As System.ComponentModel.PropertyDescriptor = System.ComponentModel.TypeDescriptor.GetProperties(box)("guangbiao_back")
            ' The loop left guangbiao_back True, which differs from a new box's default.
            Assert.True(prop.ShouldSerializeValue(box))
            Assert.False(prop.ShouldSerializeValue(New Zdytext))
        End Using
    End Sub

End Class
