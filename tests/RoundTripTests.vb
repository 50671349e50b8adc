''' <summary>
''' Runs MyModule.Main on a readme.txt written into a new temporary directory, captures its console
''' output, and checks both the printed comparison lines and the encoded copies written next to the
''' input. Run sets up the working directory and console redirection that Main depends on. Each test
''' gives it different input bytes.
''' </summary>
Public Class RoundTripTests

    Private Shared ReadOnly ShiftJis As System.Text.Encoding = System.Text.Encoding.GetEncoding(932)

    ''' <summary>
    ''' Returns the captured output, and returns the directory through dir so callers can inspect
    ''' the files Main wrote. The Finally block restores the console and the current directory even
    ''' if Main throws.
    ''' </summary>
    Private Shared Function Run(readme As Byte(), ByRef dir As String) As String
        dir = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(dir)
        IO.File.WriteAllBytes(IO.Path.Combine(dir, "readme.txt"), readme)
        Dim before As String = IO.Directory.GetCurrentDirectory()
        Dim console As IO.TextWriter = System.Console.Out
        Dim output As New IO.StringWriter()
        Try
            IO.Directory.SetCurrentDirectory(dir)
            System.Console.SetOut(output)
            MyModule.Main()
        Finally
            System.Console.SetOut(console)
            IO.Directory.SetCurrentDirectory(before)
        End Try
        Return output.ToString()
    End Function

    <Fact>
    Public Sub ReportsEqualStagesAndWritesSixFiles()
        Dim readme As Byte() = ShiftJis.GetBytes("一行目 かな" & vbCrLf & "二行目 カナ" & vbCrLf & "三行目 漢字" & vbCrLf &
                                                 "四行目" & vbCrLf & "五行目" & vbCrLf & "六行目" & vbCrLf)
        Dim dir As String = Nothing
        Dim output As String = Run(readme, dir)

        Dim lines As String() = {"一行目 かな", "二行目 カナ", "三行目 漢字", "四行目", "五行目"}
        Dim rule As String = "-------------------------------------"
        ' The expected output is five comparison lines, then 39 and 33, then a rule, then three
        ' blocks of the readme's first five lines, each block closed by a rule. The sixth readme
        ' line never appears.
        Dim expected As New List(Of String) From {
            "SHIFT_JIS から読んだものと、UTF-8 から読んだものは同じです",
            "UTF8(BOM) から読んだものと、UTF8N から読んだものは同じです",
            "UTF8N から読んだものと、EUC-JP から読んだものは同じです",
            "EUC-JPから読んだものと、UNICODE から読んだものは同じです",
            "StreamReader から読んだものと、FileStream から読んだものは同じです",
            "39", "33", rule}
        For i As Integer = 1 To 3
            expected.AddRange(lines)
            expected.Add(rule)
        Next
        ' Every line, the last one included, must end with Environment.NewLine.
        Assert.Equal(String.Join(Environment.NewLine, expected) & Environment.NewLine, output)

        Assert.Equal(readme, IO.File.ReadAllBytes(IO.Path.Combine(dir, "readme_shiftjis.txt")))
        Assert.Equal(New Byte() {&HEF, &HBB, &HBF}, IO.File.ReadAllBytes(IO.Path.Combine(dir, "readme_utf8.txt")).Take(3))
        For Each name As String In {"readme_utf8n.txt", "readme_eucjp.txt", "readme_unicode.txt", "readme_jis.txt"}
            Assert.True(IO.File.Exists(IO.Path.Combine(dir, name)), name)
        Next
    End Sub

    <Fact>
    Public Sub StageThatLosesACharacterPrintsNoLine()
        Dim dir As String = Nothing
        Dim output As String = Run(New Byte() {&H81, &HCA, 13, 10}, dir)

        ' This comparison line must be missing while the later one still prints, so Main keeps
        ' going after a stage whose comparison fails.
        Assert.DoesNotContain("UTF8N から読んだものと、EUC-JP", output)
        Assert.Contains("EUC-JPから読んだものと、UNICODE から読んだものは同じです", output)
    End Sub
End Class
