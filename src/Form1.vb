''' <summary>
''' Hides text in the lowest bit of each pixel's blue byte and reads it back, using the form's list
''' boxes as working storage. To hide, Button4_Click runs Knopka1, Knopka2 and Knopka3 in that
''' order. Knopka1 fills ListBox2 with a 32-bit string per pixel and ListBox1 with an 8-bit string
''' per character of TextBox1.Text plus the marker "~*". Knopka2 merges the two into ListBox3, and
''' Knopka3 turns ListBox3 back into pixels for PictureBox2. To read, Button5_Click calls Knopka4,
''' which collects lowest bits eight at a time until the marker and decodes the characters before it
''' into TextBox2; both directions walk pixels with x outer and y inner, so bit n lands on the same
''' pixel each way.
''' </summary>
Public Class Form1
    Dim te As String, s() As String, m As String
    Dim k() As String, z() As String, f As String
    ''' <summary>
    ''' ris is the working copy of the loaded picture, filled by Knopka1 or Knopka4 and read again
    ''' by Knopka3's pixel loop; l is the message length including the two marker characters.
    ''' </summary>
    Dim l As Integer, b As Integer, ris As Bitmap
    Dim t(,) As Color, Naw As String
    ''' <summary>
    ''' Tik is the step count within the current stage and Tik1 the stage number from 1 to 3; both
    ''' are read by UpdateLabel and UpdateLabel1.
    ''' </summary>
    Dim Tik As Integer, Tik1 As Integer
    Dim myString As String

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Me.Cursor = Cursors.WaitCursor
        ' The lists must start empty because Knopka1 and Knopka2 only append, and leftover entries
        ' would shift every pixel index.
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        ProgressBar1.Value = 0
        ' This local shadows the field ris; Knopka1 and Knopka3 work on the field.
        Dim ris As Bitmap
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Not OpenFileDialog1.FileName = Nothing Then
                ' Read from memory, so the file is not locked and the result can be saved over it.
                PictureBox1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(OpenFileDialog1.FileName)))
                Knopka1()
                ' Each character, marker included, takes 8 pixels.
                If ListBox1.Items.Count * 8 > ListBox2.Items.Count Then
                    MsgBox("Матн барои ин расм дароз аст.", MsgBoxStyle.OkOnly, "")
                    ProgressBar1.Visible = False
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
                ' Knopka2 needs both lists from Knopka1, and Knopka3 needs ListBox3 from Knopka2,
                ' so this order cannot change.
                Knopka2()
                Knopka3()
                If MsgBox("Барои махфигардонии матн дар расм, ҷой ва номи расмро муайян кунед.", MsgBoxStyle.OkOnly, "") = MsgBoxResult.Ok Then
                    If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        If Not SaveFileDialog1.FileName = Nothing Then
                            ris = PictureBox2.Image
                            Dim f As New Drawing.Bitmap(ris, PictureBox2.Size.Width, PictureBox2.Size.Height)
                            f.Save(SaveFileDialog1.FileName)
                            MsgBox("Махфигардони иҷро гардид." & vbCrLf & _
                                "Файли нишондода..." & vbCrLf & SaveFileDialog1.FileName, MsgBoxStyle.OkOnly, "")
                        End If
                    Else
                    End If
                End If
            End If
            ProgressBar1.Visible = False
        Else
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Draws the stage text straight onto the bar's surface on every call; the font, brush and
    ''' graphics are created per call, so each is disposed here.
    ''' </summary>
    Private Sub UpdateLabel()
        myString = "Раванди махфигардонӣ " & CStr(Tik1) & "/3"
        ProgressBar1.Value = Tik
        Dim myGraphics As Graphics = ProgressBar1.CreateGraphics
        Dim myFont As New System.Drawing.Font("Palatino Linotype", _
        10, FontStyle.Regular), myBrush As New Drawing.SolidBrush(Color.Blue)
        myGraphics.DrawString(myString, myFont, myBrush, 90, 4)
        myFont.Dispose()
        myBrush.Dispose()
        myGraphics.Dispose()
    End Sub
    Private Sub Knopka1()
        ris = New Bitmap(PictureBox1.Image)
        ' Bounds run to Width and Height inclusive, so there is one spare column and row; only 0
        ' to Width-1 and 0 to Height-1 are filled.
        ReDim t(0 To ris.Width, 0 To ris.Height)
        f = ""
        Tik = 0
        ' Stage 1 steps once per pixel, so the maximum is the pixel count.
        ProgressBar1.Maximum = ris.Width * ris.Height
        ProgressBar1.Visible = True
        Tik1 = 1
        For x As Integer = 0 To ris.Width - 1
            For y As Integer = 0 To ris.Height - 1
                t(x, y) = ris.GetPixel(x, y)
                Dim te As String = ""
                ' Name is lowercase hex (alpha, red, green, blue) without leading zeros, so te is
                ' padded to 32 bits below; its last bit is the lowest bit of blue.
                For i As Integer = 1 To Len(t(x, y).Name)
                    Select Case Mid(t(x, y).Name, i, 1)
                        Case "1" : te += "0001"
                        Case "2" : te += "0010"
                        Case "3" : te += "0011"
                        Case "4" : te += "0100"
                        Case "5" : te += "0101"
                        Case "6" : te += "0110"
                        Case "7" : te += "0111"
                        Case "8" : te += "1000"
                        Case "9" : te += "1001"
                        Case "0" : te += "0000"
                        Case "a" : te += "1010"
                        Case "b" : te += "1011"
                        Case "c" : te += "1100"
                        Case "d" : te += "1101"
                        Case "e" : te += "1110"
                        Case "f" : te += "1111"
                    End Select
                Next i
                te = te.PadLeft(32, "0")
                ListBox2.Items.Add(te)
                Tik += 1
                UpdateLabel()
            Next y
        Next x
        ' The two marker characters encode as 01111110 and 00101010, the pair Knopka4 stops at.
        te = TextBox1.Text & "~*"
        l = Len(te)
        ' The arrays are used from index 1 to l, so index 0 stays unused.
        ReDim s(l), k(l), z(l)
        m = ""
        Tik = 0
        Tik1 = 2
        ProgressBar1.Maximum = l
        ProgressBar1.Value = 0
        For i As Integer = 1 To l
            s(i) = Mid(te, i, 1)
            ' k holds the code as a string; Mod and \ turn it back into a number.
            k(i) = Asc(s(i))
            ' Each pass prepends the lowest bit and halves the code, stopping at 1; that leading 1
            ' is added at the next step. For "*" (42) the passes give 0,1,0,1,0, leaving m =
            ' "01010", z = "101010", padded to "00101010".
            Do Until Val(k(i)) = 1
                b = k(i) Mod 2
                m = b & m
                k(i) = k(i) \ 2
            Loop
            z(i) = 1 & m
            ' Pads with 8 minus the length in zeros; a string already 8 long matches no case.
            Select Case 8 - Len(z(i))
                Case 1 : z(i) = "0" & z(i)
                Case 2 : z(i) = "00" & z(i)
                Case 3 : z(i) = "000" & z(i)
                Case 4 : z(i) = "0000" & z(i)
                Case 5 : z(i) = "00000" & z(i)
                Case 6 : z(i) = "000000" & z(i)
                Case 7 : z(i) = "0000000" & z(i)
            End Select
            ListBox1.Items.Add(z(i))
            ' m must be reset because the Do loop prepends to whatever it holds.
            z(i) = ""
            m = ""
            Tik = i
            UpdateLabel()
        Next i
    End Sub

    Private Sub Knopka2()
        Dim br As Integer = 0
        For j As Integer = 0 To ListBox1.Items.Count - 1
            For i As Integer = 1 To 8
                ' Keeps the first 31 bits and swaps in one message bit, so only the lowest blue
                ' bit changes: ff102030 with bit 1 becomes ff102031. Button4_Click has checked that
                ' the picture has 8 pixels per character, marker included.
                Dim s As String = Microsoft.VisualBasic.Left(ListBox2.Items.Item(br), 31) + Mid(ListBox1.Items.Item(j), i, 1)
                ListBox3.Items.Add(s)
                br += 1
            Next i
        Next j
        ' Pixels past the message are copied unchanged, so ListBox3 has one entry per pixel like
        ' ListBox2; the title then shows both counts side by side.
        For b As Integer = br To ListBox2.Items.Count - 1
            ListBox3.Items.Add(ListBox2.Items.Item(b))
        Next b
        Me.Text = ListBox2.Items.Count & " = " & ListBox3.Items.Count
    End Sub

    Private Sub Knopka3()
        ' ris1 starts as a same-size copy of the picture, and every pixel is overwritten below.
        Dim ris1 As New Bitmap(PictureBox1.Image)
        ' The four lists serve as arrays holding each pixel's bytes in Name order: alpha, red,
        ' green, blue, which matches the argument order of FromArgb below.
        Dim r, g, b, o As New ListBox
        Tik = 0
        Tik1 = 3
        ProgressBar1.Maximum = ListBox3.Items.Count
        ProgressBar1.Value = 0
        For i As Integer = 0 To ListBox3.Items.Count - 1
            Dim s = ListBox3.Items.Item(i), v As String = Nothing
            ' Each 32-character entry splits into eight 4-bit groups, giving eight hex digits.
            For a As Integer = 1 To 32 Step 4
                Select Case Mid(s, a, 4)
                    Case "0001" : v += "1"
                    Case "0010" : v += "2"
                    Case "0011" : v += "3"
                    Case "0100" : v += "4"
                    Case "0101" : v += "5"
                    Case "0110" : v += "6"
                    Case "0111" : v += "7"
                    Case "1000" : v += "8"
                    Case "1001" : v += "9"
                    Case "0000" : v += "0"
                    Case "1010" : v += "a"
                    Case "1011" : v += "b"
                    Case "1100" : v += "c"
                    Case "1101" : v += "d"
                    Case "1110" : v += "e"
                    Case "1111" : v += "f"
                End Select
            Next a
            Tik += 1
            UpdateLabel()
            Dim l As String = "0123456789abcdef", e As String = Nothing
            e = Mid(v, 1, 2)
            ' InStr is 1-based, hence the minus 1 on each digit: "ff" gives 15*16+15 = 255, and
            ' "30" gives 3*16+0 = 48.
            r.Items.Add((InStr(l, Mid(e, 1, 1)) - 1) * 16 + (InStr(l, Mid(e, 2, 1)) - 1))
            e = Mid(v, 3, 2)
            g.Items.Add((InStr(l, Mid(e, 1, 1)) - 1) * 16 + (InStr(l, Mid(e, 2, 1)) - 1))
            e = Mid(v, 5, 2)
            b.Items.Add((InStr(l, Mid(e, 1, 1)) - 1) * 16 + (InStr(l, Mid(e, 2, 1)) - 1))
            e = Mid(v, 7, 2)
            o.Items.Add((InStr(l, Mid(e, 1, 1)) - 1) * 16 + (InStr(l, Mid(e, 2, 1)) - 1))
        Next i
        ' w starts at -1 and is raised before use, so the first pixel reads entry 0; the loop
        ' order matches Knopka1, so entry w belongs to this pixel.
        Dim w As Integer = -1
        For x As Integer = 0 To ris.Width - 1
            For y As Integer = 0 To ris.Height - 1
                t(x, y) = ris.GetPixel(x, y)
                w += 1
                ris1.SetPixel(x, y, Drawing.Color.FromArgb(Int(r.Items.Item(w)), Int(g.Items.Item(w)), Int(b.Items.Item(w)), Int(o.Items.Item(w))))
            Next y
        Next x
        PictureBox2.Image = ris1
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        Me.Cursor = Cursors.WaitCursor
        ' Knopka4 appends and compares the last two entries of ListBox1, so old entries would
        ' corrupt the marker check.
        ListBox1.Items.Clear()
        ListBox2.Items.Clear()
        ListBox3.Items.Clear()
        TextBox2.Text = Nothing
        ProgressBar2.Value = 0
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            If Not OpenFileDialog1.FileName = Nothing Then
                PictureBox1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(OpenFileDialog1.FileName)))
                Knopka4()
            End If
            ProgressBar2.Visible = False
        Else
        End If
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub Knopka4()
        ris = New Bitmap(PictureBox1.Image)
        ReDim t(0 To ris.Width, 0 To ris.Height)
        f = ""
        Tik = 0
        ProgressBar2.Maximum = ris.Width * ris.Height
        ProgressBar2.Visible = True
        Tik1 = 1
        ' n counts bits in the current group and s collects them.
        Dim n As Integer = 0
        Dim s As String = ""
        Dim stop1 As Integer = 0
        For x As Integer = 0 To ris.Width - 1
            For y As Integer = 0 To ris.Height - 1
                t(x, y) = ris.GetPixel(x, y)
                Dim te As String = ""
                For i As Integer = 1 To Len(t(x, y).Name)
                    Select Case Mid(t(x, y).Name, i, 1)
                        Case "1" : te += "0001"
                        Case "2" : te += "0010"
                        Case "3" : te += "0011"
                        Case "4" : te += "0100"
                        Case "5" : te += "0101"
                        Case "6" : te += "0110"
                        Case "7" : te += "0111"
                        Case "8" : te += "1000"
                        Case "9" : te += "1001"
                        Case "0" : te += "0000"
                        Case "a" : te += "1010"
                        Case "b" : te += "1011"
                        Case "c" : te += "1100"
                        Case "d" : te += "1101"
                        Case "e" : te += "1110"
                        Case "f" : te += "1111"
                    End Select
                Next i
                n += 1
                ' The first seven bits only accumulate; the eighth completes a group, which goes
                ' into ListBox1.
                If n < 8 Then
                    s = s & Microsoft.VisualBasic.Right(te, 1)
                Else
                    s = s & Microsoft.VisualBasic.Right(te, 1)
                    ListBox1.Items.Add(s)
                    ' A "*" group right after a "~" group is the marker Knopka1 appended; the jump
                    ' leaves both loops at once, so ListBox2 misses this last pixel.
                    If s = "00101010" And ListBox1.Items.Count > 1 Then
                        If ListBox1.Items.Item(ListBox1.Items.Count - 2) = "01111110" Then
                            stop1 = 1
                            GoTo 1
                        End If
                    End If
                    s = ""
                    n = 0
                End If
                ListBox2.Items.Add(te)
                Tik += 1
                UpdateLabel1()
            Next y
            If stop1 = 1 Then GoTo 1
        Next x
1:
        ' Count - 3 drops the two marker groups. Without a marker, the last two groups are dropped
        ' anyway, bits of an unfinished group are lost, and fewer than three groups decode to
        ' nothing.
        For i = 0 To ListBox1.Items.Count - 3
            ' Weights run 128 down to 1 from the first digit: "01001000" gives 64+8 = 72, which
            ' Chr turns into "H".
            Dim zz As Integer = Int(Mid(ListBox1.Items.Item(i), 1, 1)) * 128 + Int(Mid(ListBox1.Items.Item(i), 2, 1)) * 64 + _
            Int(Mid(ListBox1.Items.Item(i), 3, 1)) * 32 + Int(Mid(ListBox1.Items.Item(i), 4, 1)) * 16 + _
            Int(Mid(ListBox1.Items.Item(i), 5, 1)) * 8 + Int(Mid(ListBox1.Items.Item(i), 6, 1)) * 4 + _
            Int(Mid(ListBox1.Items.Item(i), 7, 1)) * 2 + Int(Mid(ListBox1.Items.Item(i), 8, 1)) * 1
            TextBox2.Text = TextBox2.Text & Microsoft.VisualBasic.Chr(zz)
        Next
    End Sub
    ''' <summary>
    ''' Only moves ProgressBar2 to Tik; unlike UpdateLabel it draws no text.
    ''' </summary>
    Private Sub UpdateLabel1()
        myString = "Раванди махфигардонӣ " & CStr(Tik1) & "/3"
        ProgressBar2.Value = Tik
    End Sub

    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged
        ' Hiding can start only while TextBox1 holds some text.
        If Not sender.Text = Nothing Then Button4.Enabled = True _
        Else Button4.Enabled = False

    End Sub
End Class
