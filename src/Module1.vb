' Strings are turned into ISO-8859-1 byte arrays, so each character becomes one byte, and then
' either sorted ascending or shuffled at random before being turned back into a string. The module
' also finds the executable's folder to open readme.htm there, and holds public state shared
' across the program.
Imports System.Text
Imports System.Windows.Forms

Module Module1
    Public Const admit = "ABCDEFGHIJKLMNOPQRSTUVWXYZàèéìòù"
    Public Const unify = "àèéìòùuoieea"
    Public Const lunify As Long = 6
    ''' <summary>
    ''' Bounds are inclusive, giving 101 rows of 4 columns.
    ''' </summary>
    Public myarray(100, 3) As String
    Public acounter As Long = 0

    Public current As Long = -1
    'Related to the sort (i need this information in Form1.vb

    Public sortorder As String = "naturale"
    'Colour of the back in the menu of the program 
    Public backc As Color = Color.RoyalBlue

    Function returnpath() As String

        Dim executingAssembly = System.Reflection.Assembly.GetExecutingAssembly
        ' The first module's full name is the executable's full file path, and GetDirectoryName
        ' strips the file name.
        Dim exePath As String = executingAssembly.GetModules()(0).FullyQualifiedName

        Return System.IO.Path.GetDirectoryName(exePath)

    End Function
    Public Function ByteArrayToStr(ByVal dBytes() As Byte) As String
        ' ISO-8859-1 maps bytes 0 to 255 one-to-one to characters, so the accented letters survive
        ' the round trip.
        Dim enc As Encoding = Encoding.GetEncoding("iso-8859-1")
        Return enc.GetString(dBytes, 0, dBytes.Length)
    End Function
    Sub htmlhelp()

        System.Diagnostics.Process.Start(returnpath() & "\readme.htm", "")

    End Sub
    Function GetSortDisplay(ByVal Input As String) As String
        ' Sort the characters in the display
        Dim Display() As Byte
        Dim i, j As Integer


        Display = StrToByteArray(Input)

        ' Sort by comparison

        For i = 0 To Display.Length - 2
            For j = i + 1 To Display.Length - 1
                If Display(i) > Display(j) Then
                    Swap(Display(i), Display(j))
                End If
            Next
        Next

        Return ByteArrayToStr(Display)

    End Function
    Sub Swap(ByRef a As Byte, ByRef b As Byte)
        Dim W As Integer

        W = a : a = b : b = W

    End Sub

    Function StrToByteArray(ByVal str As String) As Byte()
        Dim EN As Encoding = Encoding.GetEncoding("iso-8859-1")
        Return EN.GetBytes(str)
    End Function
    Function GetRandomDisplay(ByVal Input As String) As String
        Dim A() As Byte
        Dim i, j As Integer
        Dim u As Integer


        A = StrToByteArray(Input)

        u = Len(Input) - 1

        ' Reorder the bytes

        For i = 0 To u
            ' Rnd is in [0,1), so j stays in 0..u; for example, u=3 and Rnd=0.9 give Int(3.6)=3.
            j = Int(Rnd() * (u + 1))
            Swap(A(i), A(j))
        Next

        'Return the result

        Return ByteArrayToStr(A)

    End Function
End Module
