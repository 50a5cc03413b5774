''' <summary>
''' Checks the menu options. MenuItem10, 11 and 12 choose how the residue is ordered, and checking
''' one unchecks the others. MenuItem20 and 21 switch between white and coloured backgrounds, while
''' MenuItem5 and 6 change the font.
''' </summary>
Public Class OptionTests
    Inherits FormTest

    <Fact>
    Public Sub OrdineSortsShufflesOrLeavesTheResidue()
        f.TextBox4.Text = "Maria Magna"
        f.TextBox5.Text = "magia"
        f.MenuItem11.PerformClick()
        ' "rMana" sorted by character code gives "Maanr", since capital M comes before every
        ' lower-case letter.
        Assert.Equal("Maanr", f.TextBox6.Text)
        Assert.True(f.MenuItem11.Checked)
        f.MenuItem12.PerformClick()
        ' A shuffle has no fixed result, so GetSortDisplay sorts it back before comparing the
        ' letters.
        Assert.Equal("Maanr", GetSortDisplay(f.TextBox6.Text))
        ' è sorts after z, as character codes order them.
        Assert.Equal("azè", GetSortDisplay("èza"))
        Assert.True(f.MenuItem12.Checked)
        Assert.False(f.MenuItem11.Checked)
        f.MenuItem10.PerformClick()
        ' Changing the anagram recalculates the residue. Without m, a, g, i, the phrase keeps r,
        ' a, M, a, n, a in their own order.
        f.TextBox5.Text = "magi"
        Assert.Equal("raMana", f.TextBox6.Text)
        Assert.True(f.MenuItem10.Checked)
        Assert.False(f.MenuItem12.Checked)
    End Sub

    <Fact>
    Public Sub SfondoSwitchesWhiteAndColour()
        f.MenuItem20.PerformClick()
        Assert.Equal(Color.White, f.TextBox4.BackColor)
        Assert.Equal(Color.White, f.TextBox5.BackColor)
        Assert.Equal(Color.White, f.TextBox6.BackColor)
        Assert.True(f.MenuItem20.Checked)
        f.MenuItem21.PerformClick()
        Assert.Equal(Color.LawnGreen, f.TextBox4.BackColor)
        Assert.Equal(Color.Gold, f.TextBox5.BackColor)
        Assert.Equal(Color.RoyalBlue, f.TextBox6.BackColor)
        Assert.False(f.MenuItem20.Checked)
    End Sub

    <Fact>
    Public Sub FontSwitchesBoldAndSize()
        f.MenuItem5.PerformClick()
        Assert.True(f.TextBox5.Font.Bold)
        f.MenuItem5.PerformClick()
        Assert.False(f.TextBox5.Font.Bold)
        ' The check mark marks the 9-point size, so the first click moves to 11 and unchecks it.
        f.MenuItem6.PerformClick()
        Assert.Equal(11, f.TextBox4.Font.Size)
        Assert.False(f.MenuItem6.Checked)
        f.MenuItem6.PerformClick()
        Assert.Equal(9, f.TextBox4.Font.Size)
        Assert.True(f.MenuItem6.Checked)
    End Sub

End Class
