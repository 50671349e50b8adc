' Sets up the main window: loading records the application folder in the shared CurDir and
' prepares four text boxes, one masked and one multiline; one button ends the program, another
' opens Form2.
Option Explicit On
Option Strict On
Namespace Text
Public Class Form1

    Dim dateiauswahl As String
    Dim modus As String
    Dim scheck1 As String
    Dim scheck2 As String
    Dim scheck3 As String
    Dim scheck4 As String
    Dim nu As Byte
    Dim nu1 As Byte

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Form2 builds its file path from CurDir, so this must run before Form2 is shown.
        CurDir = My.Application.Info.DirectoryPath

        '  --------------------------------- Textbox 1/4 ---------------------------------

        Text1.Text = ""


        '  --------------------------------- Textbox 2/4 ---------------------------------

        Text2.PasswordChar = "*"c

        '  --------------------------------- Textbox 3/4 ---------------------------------

        Text3.Multiline = True

        '  --------------------------------- Textbox 4/4 ---------------------------------

        Text4.Text = "geschützt"

    End Sub

    ''' <summary>
    ''' End stops the process at once, without the normal form closing steps.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button.Click
        End
    End Sub

    Private Sub CodeErscheinung_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CodeErscheinung.Click
        Form2.Show()

    End Sub
End Class
End Namespace
