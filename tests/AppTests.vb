''' <summary>
''' Tests that drive the real Main window and its converter forms on the test thread: each instance
''' shows Main and gets its own work folder and log, and Dispose closes every open form. Answering
''' has Dialogs reply to modal boxes, Pick raises menu clicks, and Opened reads what the explorer
''' command logged.
''' </summary>
Public Class AppTests
    Implements IDisposable

    Private Const TrialTitle As String = "SytaVex PDF to All - 30 Days Trial Version"
    Private ReadOnly log As String = Path.GetTempFileName()
    Private ReadOnly work As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly main As New Main

    Public Sub New()
        Dim stubs = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs"))
        ' Putting the stubs folder first on PATH makes the explorer command that Shell runs
        ' resolve there; EXPLORER_LOG names the log file that Opened reads back.
        Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("EXPLORER_LOG", log)
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Close()
        Next
    End Sub

    ' Runs a call, answering the dialogs it opens with the steps, and returns what they showed.
    Private Shared Function Answering(ByVal steps As String(), ByVal action As Action) As List(Of String)
        Dim dialogs As New Dialogs(steps)
        action()
        dialogs.Stop()
        Return dialogs.Shown
    End Function

    ' What the explorer stand-in was given; it runs without being waited for.
    Private Function Opened() As String
        ' Polls every 100 ms for at most 50 tries, about five seconds, then reads whatever is
        ' there, which may be empty.
        For i = 1 To 50
            If New FileInfo(log).Length > 0 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return File.ReadAllText(log).Trim
    End Function

    ' Clicks a menu item as the menu does when the user picks it.
    Private Shared Sub Pick(ByVal menu As ContextMenuStrip, ByVal item As String)
        ' OnItemClicked is protected, so reflection calls it on the menu to raise ItemClicked
        ' without opening the menu.
        GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(menu, {New ToolStripItemClickedEventArgs(menu.Items(item))})
    End Sub

    Private Function Converter(ByVal button As Button) As Converter
        button.PerformClick()
        ' The converter form is looked up by the button's name minus its first letter: bPTH finds
        ' the open form named PTH.
        Return CType(Application.OpenForms(button.Name.Substring(1)), Converter)
    End Function

    Private Function Pdf(ByVal name As String) As String
        Dim copy = Path.Combine(work, name & ".pdf")
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "two-pages.pdf"), copy)
        Return copy
    End Function

    Private Function Output(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(work, name))
    End Function

    <Fact>
    Public Sub StartShowsMainWithTrialTitle()
        Assert.True(main.Visible)
        Assert.Equal(TrialTitle, main.Text)
    End Sub

    <Fact>
    Public Sub ConverterButtonShowsItBesideMainAndMainsMoveTakesItAlong()
        Dim pth = Converter(main.bPTH)
        Assert.True(pth.Visible)
        Assert.Equal("PDF to HTML", pth.Text)
        ' The converter sits 11 pixels right of its button's right edge and 30 above Main's top,
        ' and keeps that offset after Main moves 40 right and down.
        Assert.Equal(main.Left + main.bPTH.Right + 11, pth.Left)
        main.Left += 40
        main.Top += 40
        Assert.Equal(main.Left + main.bPTH.Right + 11, pth.Left)
        Assert.Equal(main.Top - 30, pth.Top)
    End Sub

    <Fact>
    Public Sub HelpItemOpensItsAddress()
        Pick(main.cmsHelp, "tsmiHSupport")
        Assert.Equal("http://vendor.example/support.htm#email", Opened())
    End Sub

    <Fact>
    Public Sub InputLicenseKeyRefusesWrongKeyAndLeavesOnEmptyOne()
        ' The wrong key is typed and submitted, its refusal acknowledged, then an empty key is
        ' submitted to leave; the key setting and title stay unchanged.
        Dim shown = Answering({"WRONG-KEY|OK", "OK", "|OK"}, Sub() Pick(main.cmsLicense, "tsmiLInput"))
        Assert.Equal(3, shown.Count)
        Assert.Equal("Please input the correct license key.", shown(1))
        Assert.Equal("", My.MySettings.Default.key)
        Assert.Equal(TrialTitle, main.Text)
    End Sub

    <Fact>
    Public Sub UpdateCheckComparesTheLatestVersionFile()
        Dim latest = Path.Combine(work, "latest.txt")
        ' A file URI makes the version download read the local file, whose content each step below
        ' changes.
        My.MySettings.Default("latestVersionUrl") = New Uri(latest).AbsoluteUri
        Dim check As Action = Sub() Pick(main.cmsHelp, "tsmiHLatest")
        File.WriteAllText(latest, "99.0")
        Assert.Equal({"Version 99.0 is available. Download it now?"}, Answering({"Yes"}, check))
        Assert.Equal("http://vendor.example/p/pdf-to-all/", Opened())
        File.WriteAllText(latest, "1.0.0")
        Assert.Equal({"You are using the latest version."}, Answering({"OK"}, check))
        File.Delete(latest)
        Assert.StartsWith("Could not check the latest version", Answering({"OK"}, check).Single())
    End Sub

    <Fact>
    Public Sub PdfToTextWritesEachPdfsPagesInOrder()
        Dim ptt = Converter(main.bPTT)
        ptt.lbFiles.Items.AddRange({Pdf("a"), Pdf("b")})
        Assert.Equal({"2 of 2 file(s) converted."}, Answering({"OK"}, AddressOf ptt.bConvert.PerformClick))
        For Each name In {"a.txt", "b.txt"}
            ' Pages are joined by CRLF; the sample text holds &, <, >, braces, a backslash and é
            ' so the same file exercises each converter's escaping.
            Assert.Equal("First page" & vbCrLf & "Tom & Jerry <1>" & vbCrLf & "Second page" & vbCrLf & "{\} é", Output(name))
        Next
    End Sub

    <Fact>
    Public Sub ConvertSaysWhenNoFileIsListedAndGoesOnPastAFileThatFails()
        Dim ptt = Converter(main.bPTT)
        Assert.Equal({"Please add PDF files first."}, Answering({"OK"}, AddressOf ptt.bConvert.PerformClick))
        Dim broken = Path.Combine(work, "broken.pdf")
        File.WriteAllText(broken, "not a PDF")
        ptt.lbFiles.Items.AddRange({broken, Pdf("a")})
        ' The broken file fails first; its message is answered and the batch continues, so the
        ' count reads 1 of 2.
        Dim shown = Answering({"OK", "OK"}, AddressOf ptt.bConvert.PerformClick)
        Assert.StartsWith("Could not convert " & broken, shown(0))
        Assert.Equal("1 of 2 file(s) converted.", shown(1))
        Assert.False(File.Exists(Path.Combine(work, "broken.txt")))
        Assert.True(File.Exists(Path.Combine(work, "a.txt")))
    End Sub

    <Fact>
    Public Sub PdfToWordWritesRtfWithPageBreaksAsDocAndRtf()
        Dim ptd = Converter(main.bPTD)
        ptd.lbFiles.Items.Add(Pdf("a"))
        For Each outputFormat In {"DOC", "RTF"}
            ptd.cbFormat.SelectedItem = outputFormat
            Assert.Equal({"1 of 1 file(s) converted."}, Answering({"OK"}, AddressOf ptd.bConvert.PerformClick))
            Dim rtf = Output("a." & outputFormat.ToLower)
            Assert.StartsWith("{\rtf1", rtf)
            Assert.Contains("First page\par" & vbCrLf & "Tom & Jerry <1>\par" & vbCrLf & "\page" & vbCrLf & "Second page\par" & vbCrLf & "\{\\\} \u233?\par", rtf)
        Next
    End Sub

    <Fact>
    Public Sub PdfToHtmlWritesEachPageEncodedInOrder()
        Dim pth = Converter(main.bPTH)
        pth.lbFiles.Items.Add(Pdf("a"))
        Assert.Equal({"1 of 1 file(s) converted."}, Answering({"OK"}, AddressOf pth.bConvert.PerformClick))
        Dim html = Output("a.html")
        Assert.Contains("<title>a.pdf</title>", html)
        Assert.Matches("(?s)>First page\r\nTom &amp; Jerry &lt;1&gt;</div>.*>Second page\r\n", html)
    End Sub

    <Fact>
    Public Sub PdfToJpgRendersEveryPageOnWhiteThroughSystemDrawingPcxAndTga()
        Dim ptj = Converter(main.bPTJ)
        ptj.lbFiles.Items.Add(Pdf("a"))
        For Each outputFormat In {"PNG", "PCX", "TGA"}
            ptj.cbFormat.SelectedItem = outputFormat
            Assert.Equal({"1 of 1 file(s) converted."}, Answering({"OK"}, AddressOf ptj.bConvert.PerformClick))
        Next
        For Each page In {"a_1.", "a_2."}
            Using png As New Drawing.Bitmap(Path.Combine(work, page & "png"))
                Assert.Equal(New Drawing.Size(600, 800), png.Size)
            End Using
            Dim tga = File.ReadAllBytes(Path.Combine(work, page & "tga"))
            ' Width and height are the little-endian shorts at offsets 12 and 14 of the TGA
            ' header; pixels start after its 18 bytes.
            Assert.Equal({600, 800}, {BitConverter.ToInt16(tga, 12), BitConverter.ToInt16(tga, 14)})
            Dim pixels = tga.Skip(18).ToArray()
            ' The top-left pixel is white, so transparent areas were blended onto white, while
            ' some byte below 64 shows that something dark was drawn.
            Assert.Equal({255, 255, 255}, pixels.Take(3).Select(Function(b) CInt(b)))
            Assert.Contains(pixels, Function(b) b < 64)
            Assert.True(PcxPixels(File.ReadAllBytes(Path.Combine(work, page & "pcx"))).SequenceEqual(pixels))
        Next
        Assert.Equal(6, Directory.GetFiles(work, "a_*").Length)
    End Sub

    ' Decodes a 24-bit PCX file's run-length encoded planes to BGR pixels, top row first.
    Private Shared Function PcxPixels(ByVal pcx As Byte()) As Byte()
        ' Xmax and Ymax at offsets 8 and 10 give size minus one, since the writer puts Xmin and
        ' Ymin at 0; bytes per plane line is at 66.
        Dim w = BitConverter.ToInt16(pcx, 8) + 1, h = BitConverter.ToInt16(pcx, 10) + 1, lineBytes = BitConverter.ToInt16(pcx, 66)
        Dim planes As New List(Of Byte), i = 128
        Do While i < pcx.Length
            Dim count = If(pcx(i) >= 192, pcx(i) - 192, 1)
            If pcx(i) >= 192 Then i += 1
            planes.AddRange(Enumerable.Repeat(pcx(i), count))
            i += 1
        Loop
        Dim bgr(w * h * 3 - 1) As Byte
        For p = 0 To w * h - 1
            For c = 0 To 2
                ' Each row holds red, green and blue planes of lineBytes each, so BGR channel c is
                ' plane 2 − c: pixel p = w + 1, blue, reads (1 × 3 + 2) × lineBytes + 1.
                bgr(p * 3 + c) = planes(((p \ w) * 3 + 2 - c) * lineBytes + p Mod w)
            Next
        Next
        Return bgr
    End Function
End Class
