' Helps the user build an anagram of a source phrase. The source is typed in TextBox4 and the
' attempt in TextBox5. On every edit of the attempt, TextBox5_TextChanged strikes each used letter
' from the source, blanks letters in the attempt that the source cannot supply, and shows the
' leftover letters in TextBox6 with their count in TextBox1. TextBox4 and TextBox6 share one
' rectangle, so to4 and to5 switch which one is visible, and Button1's caption names the one
' shown. Work is kept as rows of myarray (source, attempt, leftovers, leftover count) mirrored in
' saved.xml; each handler that uses the rows calls readdata first, and saving or deleting rewrites
' the whole file, while current holds the row the screen came from, or -1.
Imports System.Xml


Public Class Form1

#Region " Windows Form Designer generated code "

    Public Sub New()
		MyBase.New()

		'Chiamata richiesta da Progettazione Windows Form.
		InitializeComponent()

    End Sub

    ''' <summary>
    ''' Entry point: runs Form1 as the main window, and closing it ends the program.
    ''' </summary>
    Shared Sub Main()
        Application.Run(Form1)
    End Sub

#End Region

    ''' <summary>
    ''' Lays out a single column sized to the primary screen rather than to the form: Button1, then
    ''' TextBox4 and TextBox6 on the same spot, then Button2, then TextBox5, with TextBox1 filling
    ''' the rest. Portrait uses 20-pixel buttons and 75-pixel boxes, so the fixed part ends at
    ''' 20+75+20+75 = 190; landscape uses 15 and 40, ending at 110. On a 240 by 320 screen TextBox1
    ''' gets 320 - 190 = 130 pixels.
    ''' </summary>
    Private Sub Form1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        If Screen.PrimaryScreen.Bounds.Height > Screen.PrimaryScreen.Bounds.Width Then

            Button1.Location = New System.Drawing.Point(0, 0)
            Button1.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, 20)

            TextBox4.Location = New System.Drawing.Point(0, 20)
            TextBox4.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, 75)

            Button2.Location = New System.Drawing.Point(0, 95)
            Button2.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, 20)
            TextBox5.Location = New System.Drawing.Point(0, 115)
            TextBox5.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, 75)

            ' TextBox6 takes TextBox4's exact rectangle, and to4 and to5 keep only one of them
            ' visible.
            TextBox6.Location = New System.Drawing.Point(0, 20)
            TextBox6.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, 75)

            TextBox1.Location = New System.Drawing.Point(0, 190)
            TextBox1.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 190)

        Else

            Button1.Location = New System.Drawing.Point(0, 0)
            Button1.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, 15)

            TextBox4.Location = New System.Drawing.Point(0, 15)
            TextBox4.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, 40)

            Button2.Location = New System.Drawing.Point(0, 55)
            Button2.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, 15)
            TextBox5.Location = New System.Drawing.Point(0, 70)
            TextBox5.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, 40)

            TextBox6.Location = New System.Drawing.Point(0, 15)
            TextBox6.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, 40)

            TextBox1.Location = New System.Drawing.Point(0, 110)
            TextBox1.Size = New System.Drawing.Size(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height - 110)

        End If

    End Sub

    ''' <summary>
    ''' Entering the attempt box refreshes the leftovers, for instance after the source was changed.
    ''' </summary>
    Private Sub TextBox5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.GotFocus
        TextBox5_TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Recomputes the leftovers from TextBox4 and TextBox5 and corrects TextBox5 in place.
    ''' Assigning TextBox5.Text inside this handler raises it again, so a corrected attempt is fully
    ''' reprocessed by the nested call before this one finishes.
    ''' </summary>
    Private Sub TextBox5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged

        Dim s2 As String
        Dim s4 As String
        Dim i As Long
        Dim trav As Long
        Dim len2 As Long
        Dim s1 As String
        Dim len1 As Long
        Dim cursorpos As Long

        s1 = TextBox4.Text

        s4 = TextBox5.Text
        ' Replace changes each double space in one pass, so a triple space becomes a double one,
        ' and the nested call raised by the assignment reduces it further.
        If InStr(s4, "  ", 0) Then
            s4 = Replace(s4, "  ", " ", 1)
            TextBox5.Text = s4
        End If

        'Metodo 1
        cursorpos = TextBox5.SelectionStart

        ' Lengths are taken before accents are stripped; that step swaps single characters for
        ' single characters, so positions in s2 still line up with TextBox5.
        s2 = UCase(TextBox5.Text)
        len1 = Len(s1)
        len2 = Len(s2)

        'eliminiamo gli accenti da entrambe le stringhe da esaminare
        ' Character i of unify is replaced by character 13 - i: à→a, è→e, é→e, ì→i, ò→o, ù→u.
        For i = 1 To lunify
            ' The attempt is upper-cased and compared exactly, while the source keeps its case and
            ' is matched with text comparison.
            If Len(s2) > 0 Then s2 = Replace(s2, UCase(Mid(unify, i, 1)), UCase(Mid(unify, 13 - i, 1)), 1)
            If Len(s1) > 0 Then s1 = Replace(s1, Mid(unify, i, 1), Mid(unify, 13 - i, 1), 1, -1, CompareMethod.Text)
        Next

        'senza accenti, elimina tutti i caratteri della s1 che non sono lettere
        For trav = 1 To len1
            ' Replace with count 1 swaps the first match. Earlier copies of the same character
            ' were already blanked when their own positions were visited, so in effect the
            ' character at trav is replaced and the length never changes.
            If InStr(admit, UCase(Mid(s1, trav, 1))) = 0 Then
                s1 = Replace(s1, Mid(s1, trav, 1), " ", 1, 1, CompareMethod.Text)
            End If
        Next trav

        ' Compare each letter in s2 with chars in s1
        For i = 1 To len2
            ' For each letter of the attempt, the first equal source character is blanked so it
            ' can't be used twice; finding none leaves trav at len1 + 1 after the loop. A
            ' character outside admit jumps to trovato on the first pass and is neither matched
            ' nor blanked. With an empty source the inner loop never runs, so every character of
            ' the attempt counts as missing.
            For trav = 1 To len1
                If InStr(admit, Mid(s2, i, 1)) > 0 Then
                    If Mid(s2, i, 1) = UCase(Mid(s1, trav, 1)) Then
                        s1 = Replace(s1, Mid(s2, i, 1), " ", 1, 1, CompareMethod.Text)
                        Exit For
                    End If
                Else
                    GoTo trovato
                End If
            Next trav
            'trovata una lettera non presente in s1, la sostituisco con uno spazio
            If trav = len1 + 1 Then
                ' Replace started at i returns the text from i onward with its first match, the
                ' character at i itself, turned into a space, and the prefix is put back in front.
                ' Example: with source ROMA and attempt AMORE, the letters A, M, O and R are
                ' struck, E is not found, the attempt becomes "AMOR " and no leftovers remain.
                s4 = Mid(s4, 1, i - 1) & Replace(s4, Mid(s4, i, 1), " ", i, 1, CompareMethod.Text)
                TextBox5.Text = s4
            End If
trovato:
        Next i

        ' Blanked positions are dropped, so TextBox6 holds only unused source letters, in source
        ' order until sortres reorders them.
        TextBox6.Text = Replace(s1, " ", "")
        Call sortres()

        ' Shows the leftovers as to5 does, but keeps focus in TextBox5.
        Button1.Text = "residui"
        TextBox4.Visible = False
        TextBox6.Visible = True
        TextBox1.Text = Len(TextBox6.Text).ToString
        ' A saved caret position of 0 is taken to mean "place it at the end of the text".
        TextBox5.SelectionStart = IIf(cursorpos = 0, Len(s4), cursorpos)

    End Sub

    ''' <summary>
    ''' Editing the source detaches the screen from any saved row, so the next save appends rather
    ''' than offering to overwrite. Because this resets current, ListBox1_SelectedIndexChanged must
    ''' assign current only after it sets TextBox4.Text.
    ''' </summary>
    Private Sub TextBox4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        current = -1
    End Sub

    ''' <summary>
    ''' The leftover box is only for display; focusing it switches back to the source view.
    ''' </summary>
    Private Sub TextBox6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.GotFocus
        Call to4()
    End Sub

    ''' <summary>
    ''' MenuItem8 is enabled only while leftovers exist. An empty leftover box, meaning every source
    ''' letter was used, turns dark red; otherwise the theme colour kept in backc is restored.
    ''' </summary>
    Private Sub textbox6_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
		MenuItem8.Enabled = False
		TextBox6.BackColor = backc
		If Len(TextBox6.Text) > 0 Then
			MenuItem8.Enabled = True
		Else
			TextBox6.BackColor = Color.DarkRed
		End If

	End Sub

    ''' <summary>
    ''' Reorders the shown leftovers in place according to sortorder. "naturale" leaves the text as
    ''' it is, so source order comes back only when TextBox5_TextChanged rebuilds the leftovers.
    ''' Empty leftovers are not touched.
    ''' </summary>
    Private Sub sortres()
        Dim s3 As String
        s3 = TextBox6.Text
        If Len(s3) > 0 Then
            Select Case sortorder
                Case "naturale"

                Case "casuale"
                    s3 = GetRandomDisplay(s3)
                Case "alfabetico"
                    s3 = GetSortDisplay(s3)
            End Select
            TextBox6.Text = s3
        End If
    End Sub
#Region "menu"
    ''' <summary>
    ''' The caption names the box currently shown in the shared spot, and a click switches to the
    ''' other box.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Button1.Text = "frase" Then
            Call to5()
        Else
            Call to4()
        End If

    End Sub

    ''' <summary>
    ''' Clearing TextBox5 first still recomputes leftovers from the old source, and TextBox6 is
    ''' cleared right after. current is reset explicitly because the TextBox4 handler runs only if
    ''' that text actually changed.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        TextBox5.Text = ""
        TextBox6.Text = ""
        TextBox4.Text = ""
        TextBox1.Text = ""
        current = -1
        to4()
    End Sub

    ''' <summary>
    ''' Saves the screen as a row. The refresh makes the stored attempt and leftovers match
    ''' TextBox5, and readdata reloads the rows so acounter matches the file. With a loaded row, Yes
    ''' overwrites it and No appends; the file is then rewritten from rows 0 to acounter - 1.
    ''' </summary>
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim t As Long
        Dim what As Long
        Try
            Call TextBox5_TextChanged(sender, e)
            Call readdata()
            If current > -1 Then
                what = MsgBox("Sovrascrivere il precedente '" & myarray(current, 0) & "' ?", MsgBoxStyle.YesNo)
                If what = MsgBoxResult.Yes Then
                    t = current
                Else
                    t = acounter
                    acounter += 1
                End If
            Else
                t = acounter
                acounter += 1
            End If
            current = t
            myarray(t, 0) = TextBox4.Text
            myarray(t, 1) = TextBox5.Text
            myarray(t, 2) = TextBox6.Text
            myarray(t, 3) = Len(TextBox6.Text)
            ' Opening the writer on this path replaces saved.xml. Each row becomes a row element
            ' wrapping one col element with four attributes, and readdata depends on their order.
            Dim W As XmlTextWriter = New XmlTextWriter(returnpath() & "\saved.xml", _
                Nothing)
            W.Formatting = Formatting.Indented
            W.Namespaces = True
            W.Indentation = 4
            ' Write the Xml declaration
            W.WriteStartDocument(False)
            ' Write the root element
            W.WriteStartElement("quotes")
            For t = 0 To acounter - 1
                W.WriteStartElement("row")
                W.WriteStartElement("col")
                W.WriteAttributeString("quote", myarray(t, 0))
                W.WriteAttributeString("agram", myarray(t, 1))
                W.WriteAttributeString("resid", myarray(t, 2))
                W.WriteAttributeString("lenrs", myarray(t, 3))
                W.WriteEndElement()
                W.WriteEndElement()
            Next t
            W.WriteEndElement()
            W.WriteEndDocument()
            W.Flush()
            W.Close()

        Catch ex As IndexOutOfRangeException
            ' A row beyond the last one myarray holds shows this message.
            MessageBox.Show("non è possibile salvare più di 100 frasi")
        Catch ex As Exception
            MessageBox.Show("Errore: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Lists the saved rows as "(leftover count) source", e.g. "(5) Roma", in row order so that a
    ''' list index equals a row index. Other inputs are disabled while the list is open.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim t As Integer
        Try
            Call readdata()
            If acounter > 0 Then
                For t = 0 To acounter - 1
                    ListBox1.Items.Add("(" & myarray(t, 3) & ") " & myarray(t, 0))
                Next t
                ListBox1.Visible = True
                Call enablemenu(False)
            Else
                MsgBox("Nessuna registrazione", MsgBoxStyle.Exclamation)
                to4()
            End If
        Catch ex As Exception
            MessageBox.Show("Errore: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills myarray from saved.xml, resetting acounter and counting one row per col element.
    ''' Attributes are stored by position, not by name, so columns 0 to 3 follow the attribute order
    ''' written by the save and delete code. A failure before any row is read stays silent and
    ''' leaves acounter at 0; a later one is reported and keeps the rows read so far.
    ''' </summary>
    Private Sub readdata()
        Dim reader As XmlTextReader = New XmlTextReader(returnpath() & "\saved.xml")
        Dim row As Integer = 0
        Dim col As Integer = 0
        Dim node As Long = 0
        Dim att As Integer = 0
        acounter = 0
        Try
            Do While (reader.Read())
                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        Select Case reader.Name
                            Case "row"
                                row += 1
                                col = 0
                                node += 1
                            Case "col"
                                col += 1
                                For att = 0 To reader.AttributeCount - 1
                                    reader.MoveToAttribute(att)
                                    myarray(acounter, att) = reader.Value
                                Next att
                                acounter += 1
                        End Select
                End Select
            Loop
            reader.Close()
        Catch ex As Exception
            reader.Close()
            If acounter > 0 Then MessageBox.Show("Errore: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the chosen row and closes the list. Setting TextBox4.Text resets current through its
    ''' handler, so current is assigned last. Setting TextBox5.Text recomputes the leftovers, which
    ''' the saved ones then replace.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        If ListBox1.SelectedIndex > -1 Then
            TextBox4.Text = myarray(ListBox1.SelectedIndex, 0)
            TextBox5.Text = myarray(ListBox1.SelectedIndex, 1)
            TextBox6.Text = myarray(ListBox1.SelectedIndex, 2)
            current = ListBox1.SelectedIndex
        End If
        ListBox1.Items.Clear()
        ListBox1.Visible = False
        Call enablemenu(True)
        Call to5()
    End Sub

    Private Sub ListBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseDown
        ' A right click selects the row under the pointer without loading it, as the tap-and-hold
        ' did on the device, so that the context menu acts on that row.
        If e.Button = MouseButtons.Right Then
            RemoveHandler ListBox1.SelectedIndexChanged, AddressOf ListBox1_SelectedIndexChanged
            ' IndexFromPoint gives -1 when the pointer is below the items, which clears the
            ' selection.
            ListBox1.SelectedIndex = ListBox1.IndexFromPoint(e.X, e.Y)
            AddHandler ListBox1.SelectedIndexChanged, AddressOf ListBox1_SelectedIndexChanged
        End If
    End Sub

    ''' <summary>
    ''' Turns the editing controls and the first four menu items on or off together; they stay off
    ''' while ListBox1 is shown.
    ''' </summary>
    Private Sub enablemenu(ByVal bol As Boolean)

        TextBox4.Enabled = bol
        TextBox5.Enabled = bol
        Button1.Enabled = bol
        MenuItem1.Enabled = bol
        MenuItem2.Enabled = bol
        MenuItem3.Enabled = bol
        MenuItem4.Enabled = bol

    End Sub

    ''' <summary>
    ''' The three sort items act as a radio group: each sets sortorder and re-sorts the current
    ''' leftovers.
    ''' </summary>
    Private Sub MenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem10.Click
        sortorder = "naturale"
        MenuItem10.Checked = True
        MenuItem11.Checked = False
        MenuItem12.Checked = False
        Call sortres()
    End Sub

    Private Sub MenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem11.Click
        sortorder = "alfabetico"
        MenuItem10.Checked = False
        MenuItem11.Checked = True
        MenuItem12.Checked = False
        Call sortres()
    End Sub

    Private Sub MenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        sortorder = "casuale"
        MenuItem10.Checked = False
        MenuItem11.Checked = False
        MenuItem12.Checked = True
        Call sortres()
    End Sub

    ''' <summary>
    ''' Toggles bold on all three text boxes, keeping each font's name and size; the check mark
    ''' tracks bold.
    ''' </summary>
    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        If MenuItem5.Checked = True Then
            TextBox4.Font = New Font(TextBox4.Font.Name, TextBox4.Font.Size, FontStyle.Regular)
            TextBox5.Font = New Font(TextBox5.Font.Name, TextBox5.Font.Size, FontStyle.Regular)
            TextBox6.Font = New Font(TextBox6.Font.Name, TextBox6.Font.Size, FontStyle.Regular)
            MenuItem5.Checked = False
        Else
            TextBox4.Font = New Font(TextBox4.Font.Name, TextBox4.Font.Size, FontStyle.Bold)
            TextBox5.Font = New Font(TextBox5.Font.Name, TextBox5.Font.Size, FontStyle.Bold)
            TextBox6.Font = New Font(TextBox6.Font.Name, TextBox6.Font.Size, FontStyle.Bold)
            MenuItem5.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Toggles the three text boxes between 11 and 9 points, keeping their style; checked means 9.
    ''' </summary>
    Private Sub MenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem6.Click
        If MenuItem6.Checked = True Then
            TextBox4.Font = New Font(TextBox4.Font.Name, 11, TextBox4.Font.Style)
            TextBox5.Font = New Font(TextBox5.Font.Name, 11, TextBox5.Font.Style)
            TextBox6.Font = New Font(TextBox6.Font.Name, 11, TextBox6.Font.Style)
            MenuItem6.Checked = False
        Else
            TextBox4.Font = New Font(TextBox4.Font.Name, 9, TextBox4.Font.Style)
            TextBox5.Font = New Font(TextBox5.Font.Name, 9, TextBox5.Font.Style)
            TextBox6.Font = New Font(TextBox6.Font.Name, 9, TextBox6.Font.Style)
            MenuItem6.Checked = True
        End If
    End Sub

    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
		htmlhelp()
    End Sub

    ''' <summary>
    ''' Loads the selected row the same way a left-click selection does, for use after a right click
    ''' has selected it without loading.
    ''' </summary>
    Private Sub MenuItem17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem17.Click
		ListBox1_SelectedIndexChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Rewrites saved.xml without row current, which here is the parameter rather than the form's
    ''' field. myarray and acounter still hold the deleted row afterwards; the next handler that
    ''' uses the rows refreshes them through readdata.
    ''' </summary>
    Private Sub deldata(ByVal current As Long)
        Dim t As Long
        Try
            Call readdata()
            Dim W As XmlTextWriter = New XmlTextWriter(returnpath() & "\saved.xml", _
                Nothing)
            W.Formatting = Formatting.Indented
            W.Namespaces = True
            W.Indentation = 4
            ' Write the Xml declaration
            W.WriteStartDocument(False)
            ' Write the root element
            W.WriteStartElement("quotes")
            For t = 0 To acounter - 1
                If t <> current Then
                    W.WriteStartElement("row")
                    W.WriteStartElement("col")
                    W.WriteAttributeString("quote", myarray(t, 0))
                    W.WriteAttributeString("agram", myarray(t, 1))
                    W.WriteAttributeString("resid", myarray(t, 2))
                    W.WriteAttributeString("lenrs", myarray(t, 3))
                    W.WriteEndElement()
                    W.WriteEndElement()
                End If
            Next t
            W.WriteEndElement()
            W.WriteEndDocument()
            W.Flush()
            W.Close()

        Catch ex As Exception
            MessageBox.Show("Errore: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The list index is passed as the row index, since MenuItem4 lists rows in order. Example of
    ''' the shift: with current 3, deleting row 1 gives current 2.
    ''' </summary>
    Private Sub MenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem16.Click
        If ListBox1.SelectedIndex > -1 Then
            deldata(ListBox1.SelectedIndex)
            ' The row on screen is detached if deleted, or keeps its place as later rows move up.
            If ListBox1.SelectedIndex = current Then current = -1
            If ListBox1.SelectedIndex < current Then current -= 1
        End If
        ListBox1.Items.Clear()
        ListBox1.Visible = False
        Call enablemenu(True)
        to4()
    End Sub

    ''' <summary>
    ''' Closes the list without loading a row.
    ''' </summary>
    Private Sub MenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem18.Click
        ListBox1.Items.Clear()
        ListBox1.Visible = False
        Call enablemenu(True)
        to4()
    End Sub

	''' <summary>
	''' Plain theme; backc records TextBox6's normal colour for textbox6_TextChanged.
	''' </summary>
	Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click

		MenuItem20.Checked = True
		MenuItem21.Checked = False

        TextBox4.BackColor = Color.White
		TextBox5.BackColor = Color.White
		TextBox6.BackColor = Color.White
		TextBox6.ForeColor = Color.Black

		backc = Color.White

	End Sub

	''' <summary>
	''' Coloured theme, whose TextBox6 colour is likewise recorded in backc.
	''' </summary>
	Private Sub MenuItem21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem21.Click

		MenuItem21.Checked = True
		MenuItem20.Checked = False

        TextBox4.BackColor = Color.LawnGreen
		TextBox5.BackColor = Color.Gold
		TextBox6.BackColor = Color.RoyalBlue
		TextBox6.ForeColor = Color.White

        backc = Color.RoyalBlue

	End Sub
#End Region
    ''' <summary>
    ''' Shows the source box in the shared spot, with the caption "frase".
    ''' </summary>
    Private Sub to4()
        Button1.Text = "frase"
        TextBox4.Visible = True
        TextBox6.Visible = False
        TextBox4.Focus()
    End Sub

    ''' <summary>
    ''' Shows the leftovers in the shared spot and moves focus to the attempt box.
    ''' </summary>
    Private Sub to5()
        Button1.Text = "residui"
        TextBox4.Visible = False
        TextBox6.Visible = True
        TextBox5.Focus()
    End Sub
End Class
