''' <summary>
''' Checks how Form1 keeps phrases in saved.xml and brings them back. FormTest.Save fills the boxes
''' and presses MenuItem3 to append a row. MenuItem4 opens ListBox1 over the form, and choosing an
''' item loads that row. MenuItem18 closes the list without loading. A right click on an item
''' followed by MenuItem16 deletes it. FormTest deletes saved.xml after each test, so the rows
''' checked here come only from this test's own saves.
''' </summary>
Public Class ListTests
    Inherits FormTest

    <Fact>
    Public Sub SalvaWritesEachPhraseAsARow()
        Save("Maria Magna", "magia")
        Save("Roma", "amo")
        Dim doc As New System.Xml.XmlDocument()
        doc.Load(savedPath)
        ' Each save adds one col element holding the phrase, anagram, residue and residue length
        ' as attributes.
        Dim cols As System.Xml.XmlNodeList = doc.SelectNodes("/quotes/row/col")
        Assert.Equal(2, cols.Count)
        Assert.Equal("Maria Magna", cols(0).Attributes("quote").Value)
        Assert.Equal("magia", cols(0).Attributes("agram").Value)
        Assert.Equal("rMana", cols(0).Attributes("resid").Value)
        Assert.Equal("5", cols(0).Attributes("lenrs").Value)
        Assert.Equal("Roma", cols(1).Attributes("quote").Value)
    End Sub

    <Fact>
    Public Sub ApriListsTheRowsAndLoadsTheChosenOne()
        Save("Maria Magna", "magia")
        Save("Roma", "amo")
        ' Clearing the boxes first shows that the later values come from the file, not from what
        ' was typed.
        f.MenuItem1.PerformClick()
        f.MenuItem4.PerformClick()
        Assert.True(f.ListBox1.Visible)
        ' Each item shows the residue length in brackets; "Roma" less "amo" leaves "R", hence 1.
        Assert.Equal({"(5) Maria Magna", "(1) Roma"}, f.ListBox1.Items.Cast(Of String)())
        ' While the list is open, saving and editing the phrase are blocked.
        Assert.False(f.MenuItem3.Enabled)
        Assert.False(f.TextBox4.Enabled)
        f.ListBox1.SelectedIndex = 0
        Assert.False(f.ListBox1.Visible)
        Assert.True(f.MenuItem3.Enabled)
        Assert.Equal("Maria Magna", f.TextBox4.Text)
        Assert.Equal("magia", f.TextBox5.Text)
        Assert.Equal("rMana", f.TextBox6.Text)
    End Sub

    <Fact>
    Public Sub AnnullaClosesTheListAndLoadsNothing()
        Save("Roma", "amo")
        f.MenuItem1.PerformClick()
        f.MenuItem4.PerformClick()
        f.MenuItem18.PerformClick()
        Assert.False(f.ListBox1.Visible)
        Assert.True(f.MenuItem4.Enabled)
        Assert.Equal("", f.TextBox4.Text)
    End Sub

    <Fact>
    Public Sub RightClickThenEliminaDeletesThatRow()
        Save("uno", "")
        Save("due", "")
        f.MenuItem4.PerformClick()
        ' Y at half an item height lands on the first item, "uno".
        Dim rightClick As New MouseEventArgs(MouseButtons.Right, 1, 5, f.ListBox1.ItemHeight \ 2, 0)
        ' OnMouseDown is protected, so it is reached through reflection and raises MouseDown as a
        ' real right click would.
        GetType(Control).GetMethod("OnMouseDown", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(f.ListBox1, {rightClick})
        Assert.True(f.ListBox1.Visible)
        f.MenuItem16.PerformClick()
        Dim saved As String = System.IO.File.ReadAllText(savedPath)
        Assert.DoesNotContain("""uno""", saved)
        Assert.Contains("""due""", saved)
        ' The shared value current is 0 with one row left and -1 once the last row is deleted.
        Assert.Equal(0L, current)
        f.MenuItem4.PerformClick()
        GetType(Control).GetMethod("OnMouseDown", System.Reflection.BindingFlags.NonPublic Or System.Reflection.BindingFlags.Instance).Invoke(f.ListBox1, {rightClick})
        f.MenuItem16.PerformClick()
        Assert.Equal(-1L, current)
    End Sub

End Class
