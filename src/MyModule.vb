''' <summary>
''' Reads readme.txt as code page 932 and passes the text through a chain of encodings: UTF-8 with
''' BOM, UTF-8 without BOM, code page 51932, UTF-16 and back to 932. Each stage writes the previous
''' stage's string to a file, overwriting it, and reads it back, printing a message only when the
''' two strings match. A final code page 50222 file is written but not read back. The text then has
''' its CRs removed and is split on LF three ways, printing the first five pieces each time.
''' </summary>
Module MyModule
    Sub Main()

        '--- テキストファイルを読み込んで、ファイルへ書き込んでもデータが変わらないかどうかを試してみる

        Dim ByteOfCR() As Byte
        Dim ByteOfLF() As Byte
        Dim intSeq As Integer
        Dim encEUCJP As System.Text.Encoding
        Dim srEUCJP As System.IO.StreamReader
        Dim swEUCJP As System.IO.StreamWriter
        Dim bytData() As Byte
        Dim fsRead As System.IO.FileStream
        Dim fsWrite As System.IO.FileStream
        Dim tmpStr As String
        Dim vntLine As String()
        Dim strCR As String
        Dim chrLF() As Char
        Dim strLF As String
        Dim encShiftJis As System.Text.Encoding
        Dim swShiftJis As System.IO.StreamWriter

        '--- SHIFT_JIS で読み込む
        Dim srReadme As New System.IO.StreamReader("readme.txt", System.Text.Encoding.GetEncoding(932))
        ' Text1 is the baseline that the rest of the chain starts from.
        Dim Text1 As String = srReadme.ReadToEnd()
        srReadme.Close()
        srReadme.Dispose()

        Dim Text2, Text3, Text4, Text5, Text6 As String

        '--- UTF8(BOM付き) に変換
        Dim encUnicode As System.Text.Encoding
        Dim srUnicode As System.IO.StreamReader
        Dim swUnicode As System.IO.StreamWriter
        ' True makes the writer put the UTF-8 BOM at the start of the file; StreamReader detects
        ' and drops it on read, so Text2 carries no BOM character.
        Dim encUTF8BOM As New System.Text.UTF8Encoding(True)
        Dim srUTF8BOM As System.IO.StreamReader
        ' False means overwrite any existing file instead of appending.
        Dim swUTF8BOM As New System.IO.StreamWriter("readme_utf8.txt", False, encUTF8BOM)
        swUTF8BOM.Write(Text1)
        swUTF8BOM.Close()
        swUTF8BOM.Dispose()
        srUTF8BOM = New System.IO.StreamReader("readme_utf8.txt", encUTF8BOM)
        Text2 = srUTF8BOM.ReadToEnd()
        srUTF8BOM.Close()
        srUTF8BOM.Dispose()
        If Text1 = Text2 Then
            Console.WriteLine("SHIFT_JIS から読んだものと、UTF-8 から読んだものは同じです")
        End If

        '--- UTF8(BOMなし) に変換
        Dim srUTF8 As System.IO.StreamReader
        Dim swUTF8 As System.IO.StreamWriter
        ' The parameterless constructor emits no BOM, so this file differs from readme_utf8.txt
        ' only by the missing preamble.
        Dim encUTF8 As New System.Text.UTF8Encoding()
        swUTF8 = New System.IO.StreamWriter("readme_utf8n.txt", False, encUTF8)
        swUTF8.Write(Text1)
        swUTF8.Close()
        swUTF8.Dispose()
        srUTF8 = New System.IO.StreamReader("readme_utf8n.txt", encUTF8)
        Text3 = srUTF8.ReadToEnd()
        srUTF8.Close()
        srUTF8.Dispose()
        ' Each check compares against the previous stage, not Text1, so a loss at any step carries
        ' into every later stage. A mismatch prints nothing.
        If Text2 = Text3 Then
            Console.WriteLine("UTF8(BOM) から読んだものと、UTF8N から読んだものは同じです")
        End If

        '--- EUC-JP に変換
        encEUCJP = System.Text.Encoding.GetEncoding(51932)
        swEUCJP = New System.IO.StreamWriter("readme_eucjp.txt", False, encEUCJP)
        swEUCJP.Write(Text3)
        swEUCJP.Close()
        swEUCJP.Dispose()
        srEUCJP = New System.IO.StreamReader("readme_eucjp.txt", encEUCJP)
        Text4 = srEUCJP.ReadToEnd()
        srEUCJP.Close()
        srEUCJP.Dispose()
        If Text3 = Text4 Then
            Console.WriteLine("UTF8N から読んだものと、EUC-JP から読んだものは同じです")
        End If

        '--- UNICODE に変換
        encUnicode = System.Text.Encoding.Unicode
        swUnicode = New System.IO.StreamWriter("readme_unicode.txt", False, encUnicode)
        swUnicode.Write(Text4)
        swUnicode.Close()
        swUnicode.Dispose()
        srUnicode = New System.IO.StreamReader("readme_unicode.txt", encUnicode)
        Text5 = srUnicode.ReadToEnd()
        srUnicode.Close()
        srUnicode.Dispose()
        If Text4 = Text5 Then
            Console.WriteLine("EUC-JPから読んだものと、UNICODE から読んだものは同じです")
        End If

        '--- SHIFT_JIS に変換
        encShiftJis = System.Text.Encoding.GetEncoding(932)
        swShiftJis = New System.IO.StreamWriter("readme_shiftjis.txt", False, encShiftJis)
        swShiftJis.Write(Text5)
        swShiftJis.Close()
        swShiftJis.Dispose()
        ' This stage reads raw bytes through FileStream, so the comparison also checks decoding
        ' without StreamReader.
        fsRead = New System.IO.FileStream("readme_shiftjis.txt", System.IO.FileMode.Open)
        ' ReDim takes an upper bound, so the array has Length + 1 elements; only Length bytes are
        ' decoded below.
        ReDim bytData(CInt(fsRead.Length))
        fsRead.Read(bytData, 0, CInt(fsRead.Length))
        Text6 = encShiftJis.GetString(bytData, 0, CInt(fsRead.Length))
        fsRead.Close()
        fsRead.Dispose()
        If Text5 = Text6 Then
            Console.WriteLine("StreamReader から読んだものと、FileStream から読んだものは同じです")
        End If

        '--- JIS に変換
        bytData = System.Text.Encoding.GetEncoding(50222).GetBytes(Text6)
        fsWrite = New System.IO.FileStream("readme_jis.txt", System.IO.FileMode.Create)
        fsWrite.Write(bytData, 0, bytData.Length)
        fsWrite.Close()
        fsWrite.Dispose()


        ' Single bytes 13 and 10, decoded as ASCII, give the CR and LF characters.
        ByteOfCR = New Byte() {13}
        ByteOfLF = New Byte() {10}
        strCR = System.Text.Encoding.ASCII.GetString(ByteOfCR)

        '--- 連番を表示する
        Console.WriteLine(Text5.Length)
        ' The two printed lengths differ by the number of CRs; three CRLF line breaks shorten the
        ' text by 3. After this, LF alone separates lines, so split pieces carry no trailing CR.
        Text5 = Text5.Replace(strCR, "")  '--- CRを削除する
        Console.WriteLine(Text5.Length)

        Console.WriteLine("-------------------------------------")
        '--- 改行で区切る
        chrLF = System.Text.Encoding.ASCII.GetChars(ByteOfLF)
        vntLine = Text5.Split(chrLF)
        intSeq = 0
        For Each tmpStr In vntLine
            intSeq += 1
            ' The counter is raised before the check, so pieces 1 to 5 print and the sixth exits
            ' the loop.
            If intSeq > 5 Then
                Exit For
            End If
            Console.WriteLine(tmpStr)
        Next


        Console.WriteLine("-------------------------------------")
        '--- 改行で区切る
        strLF = System.Text.Encoding.ASCII.GetString(ByteOfLF)
        ' The same single LF separator, passed as a String instead of a Char array.
        vntLine = Text5.Split(strLF)
        intSeq = 0
        For Each tmpStr In vntLine
            intSeq += 1
            If intSeq > 5 Then
                Exit For
            End If
            Console.WriteLine(tmpStr)
        Next


        Console.WriteLine("-------------------------------------")
        '--- 改行で区切る
        vntLine = Text5.Split(ControlChars.Lf)
        intSeq = 0
        For Each tmpStr In vntLine
            intSeq += 1
            If intSeq > 5 Then
                Exit For
            End If
            Console.WriteLine(tmpStr)
        Next


        Console.WriteLine("-------------------------------------")

    End Sub
End Module
