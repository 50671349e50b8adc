Namespace Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Text1 = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.CodeErscheinung = New System.Windows.Forms.Button()
        Me.Button = New System.Windows.Forms.Button()
        Me.Text2 = New System.Windows.Forms.TextBox()
        Me.Text3 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Text4 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Text1
        '
        Me.Text1.Location = New System.Drawing.Point(132, 12)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(258, 20)
        Me.Text1.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog2"
        '
        'CodeErscheinung
        '
        Me.CodeErscheinung.Location = New System.Drawing.Point(500, 125)
        Me.CodeErscheinung.Name = "CodeErscheinung"
        Me.CodeErscheinung.Size = New System.Drawing.Size(45, 28)
        Me.CodeErscheinung.TabIndex = 52
        Me.CodeErscheinung.Text = "Code"
        Me.CodeErscheinung.UseVisualStyleBackColor = True
        '
        'Button
        '
        Me.Button.Location = New System.Drawing.Point(415, 183)
        Me.Button.Name = "Button"
        Me.Button.Size = New System.Drawing.Size(130, 28)
        Me.Button.TabIndex = 55
        Me.Button.Text = "Ende"
        Me.Button.UseVisualStyleBackColor = True
        '
        'Text2
        '
        Me.Text2.Location = New System.Drawing.Point(132, 49)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(258, 20)
        Me.Text2.TabIndex = 60
        '
        'Text3
        '
        Me.Text3.Location = New System.Drawing.Point(132, 87)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(258, 20)
        Me.Text3.TabIndex = 61
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "Normal"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 13)
        Me.Label2.TabIndex = 63
        Me.Label2.Text = "Passwort"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "Mehrzeilig"
        '
        'Text4
        '
        Me.Text4.Location = New System.Drawing.Point(132, 125)
        Me.Text4.Name = "Text4"
        Me.Text4.ReadOnly = True
        Me.Text4.Size = New System.Drawing.Size(258, 20)
        Me.Text4.TabIndex = 65
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "Mehrzeilig"
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(558, 225)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Text4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Text3)
        Me.Controls.Add(Me.Text2)
        Me.Controls.Add(Me.Button)
        Me.Controls.Add(Me.CodeErscheinung)
        Me.Controls.Add(Me.Text1)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Text As System.Windows.Forms.TextBox
    Friend WithEvents Text1 As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CodeErscheinung As System.Windows.Forms.Button
    Friend WithEvents Button As System.Windows.Forms.Button
    Friend WithEvents Text3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Text2 As System.Windows.Forms.TextBox
    Friend WithEvents Text4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
End Namespace
