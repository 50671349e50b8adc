' Shows parts of text.rtf: the file goes into a hidden box, and the shared wahl picks what the
' visible box displays. Leaving the visible box resets wahl and closes the form.
Namespace Text
Public Class Form2

    
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = New Point(565, 0)
        Me.Text = "Code"
        RichTextBox1.Visible = False

        RichTextBox1.Text = System.IO.File.ReadAllText(CurDir & "\text.rtf", System.Text.Encoding.UTF8)

        Select Case wahl
            Case 0
                RichTextBox2.Text = RichTextBox1.Text
            Case 1
                ' Mid counts from 1, so start 621 with length 182 takes characters 621 to 802; a
                ' shorter file gives shorter or empty pieces.
                RichTextBox2.Text = Mid(RichTextBox1.Text, 621, 182) & _
                                    Mid(RichTextBox1.Text, 980, 432)
            Case 2
                RichTextBox2.Text = Mid(RichTextBox1.Text, 794, 185) & _
                                    Mid(RichTextBox1.Text, 980, 432)
            Case 3
                RichTextBox2.Text = Mid(RichTextBox1.Text, 1123, 330)
            Case 4
                RichTextBox2.Text = Mid(RichTextBox1.Text, 1453, 330)

        End Select
    End Sub

    Private Sub RichTextBox2_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles RichTextBox2.LostFocus
        wahl = 0
        Me.Close()
    End Sub
End Class
End Namespace
