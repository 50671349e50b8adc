Imports Text

Public Class FormTests

    <Fact>
    Public Sub Form1ShowsItsFourTextBoxes()
        Using f As New Form1()
            f.Show()
            Assert.Equal("", f.Text1.Text)
            Assert.Equal("*"c, f.Text2.PasswordChar)
            Assert.True(f.Text3.Multiline)
            Assert.True(f.Text4.ReadOnly)
            Assert.Equal("geschützt", f.Text4.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CodeShowsTextRtfWholeAndClosesOnLostFocus()
        Using f As New Form1()
            f.Show()
            ' Single throws unless exactly one Form2 is open, so the click must open exactly one
            ' window.
            f.CodeErscheinung.PerformClick()
            Dim first As Form2 = Application.OpenForms.OfType(Of Form2)().Single()
            ' The box must show the raw contents of text.rtf from the output directory, markup
            ' included, as plain text.
            Dim rtf As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "text.rtf"))
            Assert.Equal(rtf, first.RichTextBox2.Text)

            first.RichTextBox2.Focus()
            f.Activate()
            f.Text1.Focus()
            ' DoEvents processes the pending focus messages, and only after that is the first
            ' Form2 expected to be disposed.
            Application.DoEvents()
            Assert.True(first.IsDisposed)

            f.CodeErscheinung.PerformClick()
            Dim second As Form2 = Application.OpenForms.OfType(Of Form2)().Single()
            ' A second click must create a new Form2 rather than reuse the disposed one.
            Assert.NotSame(first, second)
            second.Close()
        End Using
    End Sub
End Class
