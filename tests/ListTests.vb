Imports System.Reflection

Public Class ListTests

    Private Sub Save(ByVal f As Form1, ByVal phrase As String)
        f.MenuItem1.PerformClick()
        f.TextBox4.Text = phrase
        f.MenuItem3.PerformClick()
    End Sub

    <Fact>
    Public Sub RightClickThenEliminaDeletesThatRow()
        Dim f As New Form1()
        f.Show()
        Save(f, "uno")
        Save(f, "due")
        f.MenuItem4.PerformClick()
        Dim rightClick As New MouseEventArgs(MouseButtons.Right, 1, 5, f.ListBox1.ItemHeight \ 2, 0)
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.ListBox1, {rightClick})
        Assert.True(f.ListBox1.Visible)
        f.MenuItem16.PerformClick()
        Dim saved As String = System.IO.File.ReadAllText(returnpath() & "\saved.xml")
        System.IO.File.Delete(returnpath() & "\saved.xml")
        f.Dispose()
        Assert.DoesNotContain("""uno""", saved)
        Assert.Contains("""due""", saved)
    End Sub

End Class
