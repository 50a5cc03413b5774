''' <summary>
''' Opens Form1 for each test as Sub Main does, and afterwards closes it and removes the
''' saved.xml that the test may have written beside the program.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly f As New Form1()
    Protected ReadOnly savedPath As String = returnpath() & "\saved.xml"

    Public Sub New()
        f.Show()
    End Sub

    Protected Sub Save(ByVal phrase As String, ByVal anagram As String)
        f.MenuItem1.PerformClick()
        f.TextBox4.Text = phrase
        f.TextBox5.Text = anagram
        f.MenuItem3.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Dispose()
        System.IO.File.Delete(savedPath)
    End Sub

End Class
