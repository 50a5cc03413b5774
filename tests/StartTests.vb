Public Class StartTests

    <Fact>
    Public Sub OpensOnThePhrase()
        Dim f As New Form1()
        f.Show()
        Assert.True(f.TextBox4.Visible)
        Assert.False(f.TextBox6.Visible)
        Assert.Equal("frase", f.Button1.Text)
        Assert.Equal("0", f.TextBox1.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub HelpPageLiesWhereHtmlhelpLooks()
        Assert.True(System.IO.File.Exists(returnpath() & "\readme.htm"))
    End Sub

End Class
