' Stand-in for the Windows CE soft input panel, the on-screen keyboard of the Pocket PC that
' this program was made for; this machine has no such device. Form1 only creates it with New
' and holds it WithEvents, so it has nothing more.
Public Class InputPanel
End Class
