Public Class AnagramTests

    <Fact>
    Public Sub AccentedLettersMatchThePlainOnes()
        Dim f As New Form1()
        f.Show()
        f.TextBox4.Text = "caffè"
        f.TextBox5.Text = "caffè"
        Assert.Equal("", f.TextBox6.Text)
        Assert.Equal("0", f.TextBox1.Text)
        f.MenuItem1.PerformClick()
        f.TextBox4.Text = "È così"
        f.TextBox5.Text = "e cosi"
        Assert.Equal("e cosi", f.TextBox5.Text)
        Assert.Equal("", f.TextBox6.Text)
        f.Dispose()
    End Sub

End Class
