''' <summary>
''' Checks Form1 as it first opens: the phrase box is showing, the help page sits where it is looked
''' for, and the controls are placed by screen orientation.
''' </summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub OpensOnThePhrase()
        Assert.True(f.TextBox4.Visible)
        Assert.False(f.TextBox6.Visible)
        Assert.Equal("frase", f.Button1.Text)
        Assert.Equal("0", f.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub HelpPageLiesWhereHtmlhelpLooks()
        ' returnpath gives the program folder, also used for saved.xml.
        Assert.True(System.IO.File.Exists(returnpath() & "\readme.htm"))
    End Sub

    <Fact>
    Public Sub LayoutFollowsTheScreensOrientation()
        Dim screenSize As Size = Screen.PrimaryScreen.Bounds.Size
        Dim portrait As Boolean = screenSize.Height > screenSize.Width
        ' Portrait only when height exceeds width; a square screen counts as landscape.
        Assert.Equal(If(portrait, 20, 15), f.Button1.Height)
        Assert.Equal(If(portrait, 95, 55), f.Button2.Top)
        Assert.Equal(If(portrait, 115, 70), f.TextBox5.Top)
        Assert.Equal(f.TextBox4.Bounds, f.TextBox6.Bounds)
        Assert.Equal(If(portrait, 190, 110), f.TextBox1.Top)
        ' TextBox1 stretches from its top to the screen's bottom edge and across its full width.
        Assert.Equal(screenSize.Height - f.TextBox1.Top, f.TextBox1.Height)
        Assert.Equal(screenSize.Width, f.TextBox1.Width)
    End Sub

End Class
