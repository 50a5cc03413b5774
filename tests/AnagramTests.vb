''' <summary>
''' Checks how Form1 takes the letters typed in TextBox5 out of the phrase in TextBox4, showing the
''' leftover letters in TextBox6 and their count in TextBox1. Each test works on a fresh, shown form
''' from FormTest, so no state carries over between them. Edits to the text boxes recalculate at
''' once, with no button press.
''' </summary>
Public Class AnagramTests
    Inherits FormTest

    <Fact>
    Public Sub ResidueCountAndBlankedLetters()
        f.TextBox4.Text = "Maria Magna"
        f.TextBox5.Text = "magia"
        ' Taking m, a, g, i, a from "Maria Magna" at their earliest places, ignoring case, leaves
        ' r, M, a, n, a in phrase order, with the space dropped.
        Assert.Equal("rMana", f.TextBox6.Text)
        Assert.Equal("5", f.TextBox1.Text)
        Assert.True(f.MenuItem8.Enabled)
        ' A letter the phrase lacks is not kept; the test expects a space in its place.
        f.TextBox5.Text = "magiaz"
        Assert.Equal("magia ", f.TextBox5.Text)
        ' Using up every letter empties the residue, turns its box dark red and disables
        ' MenuItem8.
        f.TextBox5.Text = "magia rMana"
        Assert.Equal("", f.TextBox6.Text)
        Assert.Equal(Color.DarkRed, f.TextBox6.BackColor)
        Assert.False(f.MenuItem8.Enabled)
    End Sub

    <Fact>
    Public Sub AccentedLettersMatchThePlainOnes()
        f.TextBox4.Text = "caffè"
        f.TextBox5.Text = "caffè"
        Assert.Equal("", f.TextBox6.Text)
        Assert.Equal("0", f.TextBox1.Text)
        ' MenuItem1 clears the boxes so the second case starts from nothing.
        f.MenuItem1.PerformClick()
        f.TextBox4.Text = "È così"
        f.TextBox5.Text = "e cosi"
        ' Plain letters typed against an accented phrase are accepted unchanged, so matching works
        ' in both directions.
        Assert.Equal("e cosi", f.TextBox5.Text)
        Assert.Equal("", f.TextBox6.Text)
    End Sub

    <Fact>
    Public Sub Button1SwitchesPhraseAndResidue()
        ' TextBox4 and TextBox6 share the same bounds, so each click swaps which one shows, and
        ' the button text names the box now visible.
        f.Button1.PerformClick()
        Assert.Equal("residui", f.Button1.Text)
        Assert.True(f.TextBox6.Visible)
        Assert.False(f.TextBox4.Visible)
        f.Button1.PerformClick()
        Assert.Equal("frase", f.Button1.Text)
        Assert.True(f.TextBox4.Visible)
        Assert.False(f.TextBox6.Visible)
    End Sub

    <Fact>
    Public Sub NuovoEmptiesTheBoxes()
        f.TextBox4.Text = "Maria Magna"
        f.TextBox5.Text = "magia"
        f.MenuItem1.PerformClick()
        Assert.Equal("", f.TextBox4.Text)
        Assert.Equal("", f.TextBox5.Text)
        Assert.Equal("", f.TextBox6.Text)
        Assert.Equal("", f.TextBox1.Text)
        Assert.True(f.TextBox4.Visible)
        Assert.Equal("frase", f.Button1.Text)
    End Sub

End Class
