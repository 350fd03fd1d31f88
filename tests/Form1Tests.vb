Public Class Form1Tests
    Private Shared Sub Run(form As Form1, stepName As String)
        GetType(Form1).GetMethod(stepName, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, Nothing)
    End Sub

    ' A picture with varied colours, large enough for the message and its marker.
    Private Shared Function Picture() As Bitmap
        Dim p As New Bitmap(12, 10)
        For x As Integer = 0 To p.Width - 1
            For y As Integer = 0 To p.Height - 1
                p.SetPixel(x, y, Color.FromArgb(255, x * 20, y * 25, (x * 7 + y * 13) Mod 256))
            Next
        Next
        Return p
    End Function

    ' Knopka1 to Knopka3 in Button4_Click's order, on a shown form as at the start, so that
    ' PictureBox2's AutoSize gives it the picture's size.
    Private Shared Function Hide(message As String, original As Bitmap) As Form1
        Dim form As New Form1()
        form.Show()
        form.TextBox1.Text = message
        form.PictureBox1.Image = original
        Run(form, "Knopka1")
        Run(form, "Knopka2")
        Run(form, "Knopka3")
        Return form
    End Function

    <Fact>
    Public Sub HideChangesOnlyTheLowestBlueBit()
        Dim original = Picture()
        ' Alpha below 16 gives a Name of only 7 hex digits.
        original.SetPixel(0, 1, Color.FromArgb(10, 51, 51, 51))
        Dim result As Bitmap = Hide("Salom", original).PictureBox2.Image
        Assert.Equal(original.Size, result.Size)
        Dim changed = 0
        For x As Integer = 0 To original.Width - 1
            For y As Integer = 0 To original.Height - 1
                Dim diff = original.GetPixel(x, y).ToArgb() Xor result.GetPixel(x, y).ToArgb()
                Assert.True(diff = 0 Or diff = 1, "pixel " & x & "," & y)
                changed += diff
            Next
        Next
        Assert.True(changed > 0)
    End Sub

    <Fact>
    Public Sub RecoverReadsTheMessageFromTheSavedFile()
        Dim hidden = Hide("Salom", Picture())
        Dim path = IO.Path.Combine(IO.Path.GetTempPath(), "Steganografiya.Tests.jpg")
        ' Saved as Button4_Click saves it, opened as Button5_Click opens it.
        Dim copy As New Bitmap(hidden.PictureBox2.Image, hidden.PictureBox2.Size.Width, hidden.PictureBox2.Size.Height)
        copy.Save(path)
        Dim form As New Form1()
        form.PictureBox1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(path)))
        Run(form, "Knopka4")
        ' The picture holds more pixels than the message needs: the "~*" marker ends the reading.
        Assert.Equal("Salom", form.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub EmptyTextDisablesButton4()
        Dim form As New Form1()
        form.TextBox1.Text = "a"
        Assert.True(form.Button4.Enabled)
        form.TextBox1.Text = ""
        Assert.False(form.Button4.Enabled)
    End Sub
End Class
