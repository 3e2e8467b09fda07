''' <summary>
''' Checks the main window's three hosted pages, base conversion and the worked solution through the
''' forms' own controls. Convert and Working set both bases and the value, click calculate and
''' return the result text or the Solform page. Every call reuses the same default form instances,
''' so a page keeps what the previous call left, which the bad-input test reads.
''' </summary>
Public Class PageTests
    <Fact>
    Sub Form1_hosts_the_three_pages_and_shows_the_version()
        ' A new start shows the program's version, not a version that a CreditTests check may have
        ' served.
        NewStart()
        Dim forms = Pages()
        Dim hosted As Form() = {forms.numsys, forms.Solform, forms.credit}
        For index = 0 To 2
            forms.Form1.pages.SelectedIndex = index
            ' Each page's parent is the tab shown when that index is selected.
            Assert.Same(forms.Form1.pages.SelectedTab, hosted(index).Parent)
            Assert.True(hosted(index).Visible)
        Next
        Assert.Equal(ProductVersion, forms.Form1.version.Text)
    End Sub

    Private Function Convert(ByVal fromBase As String, ByVal toBase As String, ByVal value As String) As String
        Dim page = Pages().numsys
        page.choice1.Text = fromBase
        page.choice2.Text = toBase
        page.numbox.Text = value
        Click(page.calbutt)
        Return page.equal1.Text
    End Function

    <Fact>
    Sub numsys_converts_between_bases()
        Assert.Equal("FF", Convert("Decimal", "Hexadecimal", "255"))
        Assert.Equal("52", Convert("Binary", "Octal", "101010"))
        Assert.Equal("11111", Convert("Hexadecimal", "Binary", "1f"))
        Assert.Equal("15", Convert("Octal", "Decimal", "17"))
        Assert.Equal("9", Convert("Octal", "Octal", "9"))
        ' One followed by 32 zeros is 2^32 = 4294967296, past the 32-bit range, yet no box opens
        ' and the result is exact.
        Assert.Null(BoxText(Sub() Convert("Binary", "Decimal", "1" & New String("0"c, 32))))
        Assert.Equal("4294967296", Pages().numsys.equal1.Text)
    End Sub

    <Fact>
    Sub numsys_swap_trades_bases_and_values()
        Dim page = Pages().numsys
        Convert("Decimal", "Hexadecimal", "255")
        Click(page.tradebutt)
        ' The swap trades the two bases and moves the result FF into the input and the input 255
        ' into the result.
        Assert.Equal({"Hexadecimal", "Decimal", "FF", "255"}, {page.choice1.Text, page.choice2.Text, page.numbox.Text, page.equal1.Text})
        Assert.Equal("255", Convert(page.choice1.Text, page.choice2.Text, page.numbox.Text))
    End Sub

    <Fact>
    Sub numsys_answers_bad_input_with_a_box()
        Convert("Decimal", "Binary", "5")
        ' G is no hex digit, so a box opens, and the result 101 left by 5 in binary stays
        ' unchanged.
        Assert.Equal("Caculation Overloaded !", BoxText(Sub() Convert("Hexadecimal", "Binary", "G")))
        Assert.Equal("101", Pages().numsys.equal1.Text)
    End Sub

    Private Function Working(ByVal fromBase As String, ByVal toBase As String, ByVal value As String) As Solform
        Working = Pages().Solform
        Working.choice1.Text = fromBase
        Working.choice2.Text = toBase
        Working.numbox.Text = value
        Click(Working.calbutt)
    End Function

    <Fact>
    Sub Solform_lists_the_working_through_decimal()
        Dim lines = Working("Binary (2)", "Octal (8)", "101010").solbox.Items.Cast(Of String).ToList()
        Assert.Equal("Base2  to  Base10 >>>", lines(0))
        ' 101010 in base 2 sums to 42; 42 = 5 × 8 + 2, so the remainders read back give 52.
        Assert.Contains("32 + 0 + 8 + 0 + 2 + 0 = 42", lines)
        Assert.Contains("(42 / 8) >>     fraction = 2", lines)
        Assert.Contains(" = 52", lines)
    End Sub

    <Fact>
    Sub Solform_answers_unparsed_input_with_a_box()
        Assert.Equal("Caculation Overloaded !", BoxText(Sub() Working("Decimal (10)", "Binary (2)", "x")))
    End Sub

    <Fact>
    Sub Solform_copies_the_answer_and_the_solution()
        NewStart()
        Assert.Equal("Copied to Clipboard", BoxText(AddressOf Pages().Solform.copcon.PerformClick))
        Dim page = Working("Decimal (10)", "Hexadecimal (16)", "255")
        Assert.Equal("Copied to Clipboard", BoxText(AddressOf page.copcon.PerformClick))
        Assert.Equal("FF", Clipboard.GetText())
        Assert.Equal("Copied to Clipboard", BoxText(AddressOf page.copsol_con.PerformClick))
        ' The solution is copied as each line followed by Environment.NewLine.
        Assert.Equal(String.Join(Environment.NewLine, page.solbox.Items.Cast(Of String)) & Environment.NewLine, Clipboard.GetText())
    End Sub
End Class
