<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 through its buttons and menu items on a real window and checks its lists, text
''' boxes, owned windows, files and printing. The tests run one at a time, as the assembly attribute
''' sets, and they share the working folder's FILE_BACKIMAGE1 and FILE_BACKIMAGE2 files, the PATH
''' variable and the printer queue. DoubleClickLine raises a list's double-click by calling the
''' protected OnDoubleClick through reflection. BluePixels prints into memory through a
''' PreviewPrintController. Two tests need a Unix-like host with CUPS: one puts a shell script named
''' notepad.exe first on PATH, and one counts print jobs with lpstat.
''' </summary>
Public Class Form1Tests

    ' The xunit runner first uses a System.Threading.Timer as the process ends, and Mono aborts when
    ' it starts the timers' thread during shutdown; so the tests start it first.
    Shared Sub New()
        ' Waiting on a one-millisecond delay starts the runtime's timer while the class is
        ' initialised, before any test runs.
        Task.Delay(1).Wait()
    End Sub

    <Fact>
    Public Sub Start_OpensTheWindow()
        ' Using disposes the form afterwards, so each test gets a fresh Form1.
        Using form As New Form1
            form.Show()
            Assert.True(form.Visible)
            Assert.NotNull(form.PrintPreviewDialog1.Icon)
        End Using
    End Sub

    <Fact>
    Public Sub Measure_ShowsTenTimingsTheirAverageAndItsRating()
        Using form As New Form1
            form.Show()
            ' PerformClick runs the Click handler synchronously, so the results are in place when
            ' it returns.
            form.Button1.PerformClick()

            Assert.Equal(10, form.ListBox1.Items.Count)
            Assert.Equal(Enumerable.Range(1, 10).Select(Function(n) n & "回目"), form.ListBox3.Items.Cast(Of String)())
            ' The items are Long, and Long divided by Integer gives a Double that becomes Decimal;
            ' for example, a total of 853 gives 85.3.
            Dim heikin As Decimal = form.ListBox1.Items.Cast(Of Long)().Sum() / 10
            ' The test passes only if the form writes the average the way a Decimal turns into a
            ' string after the label and the two full-width spaces.
            Assert.Equal("平均値　　" & heikin, form.TextBox1.Text)
            ' Below 80 gives 良い with no advice, 80 up to but not including 110 gives 普通 with two
            ' lines, and 110 or more gives 悪い with five; for example, 85.3 falls in the middle
            ' band.
            If heikin < 80 Then
                Assert.Equal("良い", form.TextBox2.Text)
                Assert.Empty(form.ListBox2.Items)
            ElseIf heikin < 110 Then
                Assert.Equal("普通", form.TextBox2.Text)
                Assert.Equal(2, form.ListBox2.Items.Count)
            Else
                Assert.Equal("悪い", form.TextBox2.Text)
                Assert.Equal(5, form.ListBox2.Items.Count)
            End If
        End Using
    End Sub

    <Fact>
    Public Sub Manual_ShowsTheReadmeInJapanese()
        Using form As New Form1
            form.Show()
            form.説明書ToolStripMenuItem.PerformClick()
            ' Single fails unless exactly one Form3 is owned, so the click must open the manual
            ' once, with Form1 as its owner.
            Dim manual As Form3 = form.OwnedForms.OfType(Of Form3)().Single()
            Assert.True(manual.Visible)
            Assert.Contains("悪い　　平均値が110以上", manual.TextBox1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AdviceDoubleClick_OpensAPageOnlyForLinesThatHaveOne()
        Using form As New Form1
            form.Show()
            ' Before any measurement, as after 開く has set a rating.
            form.TextBox2.Text = "悪い"
            ' Index -1 selects nothing, and before any measurement no window may open even though
            ' the rating reads 悪い.
            Assert.Equal(0, DoubleClickLine(form, -1))

            form.Button1.PerformClick()
            form.TextBox2.Text = "悪い"
            form.ListBox2.Items.Clear()
            ' Five known lines make the outcome depend only on the index chosen.
            form.ListBox2.Items.AddRange({"0", "1", "2", "3", "4"})
            Assert.Equal(0, DoubleClickLine(form, 0))
            Assert.Equal(0, DoubleClickLine(form, 1))
            ' Counts add up over earlier calls: under 悪い the first two lines open nothing and the
            ' third opens one window.
            Assert.Equal(1, DoubleClickLine(form, 2))

            form.TextBox2.Text = "普通"
            form.ListBox2.Items.Clear()
            form.ListBox2.Items.AddRange({"2", "3"})
            ' Under 普通 the first of the two lines opens another window, which brings the total to
            ' two.
            Assert.Equal(2, DoubleClickLine(form, 0))
        End Using
    End Sub

    ' Selects an advice line and raises the list's DoubleClick as the control does; returns how
    ' many Form2 windows the form has shown.
    Private Function DoubleClickLine(form As Form1, line As Integer) As Integer
        form.ListBox2.SelectedIndex = line
        ' OnDoubleClick is protected on Control, so it is reached with the NonPublic and Instance
        ' flags and raises DoubleClick without a mouse.
        GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.ListBox2, {EventArgs.Empty})
        Return form.OwnedForms.OfType(Of Form2)().Count(Function(f) f.Visible)
    End Function

    <Fact>
    Public Sub SaveThenOpen_BringsBackTheLastResult()
        ' File.Delete does nothing for an absent file, so the run starts with no saved result
        ' either way.
        File.Delete("FILE_BACKIMAGE1")
        File.Delete("FILE_BACKIMAGE2")
        Using form As New Form1
            form.Show()
            form.opn.PerformClick()
            Assert.Equal("前回の結果がありません。", form.ListBox1.Items(0))
            ' An empty file must also read as no previous result.
            File.WriteAllText("FILE_BACKIMAGE1", "")
            form.opn.PerformClick()
            Assert.Equal("前回の結果がありません。", form.ListBox1.Items(0))

            form.TextBox1.Text = "平均値　　85.3"
            form.TextBox2.Text = "普通"
            form.namesave.PerformClick()
            form.namesave.PerformClick()
            ' After two saves the first file must hold one line and the second two, so the first
            ' is overwritten and the second appended to.
            Assert.Single(File.ReadAllLines("FILE_BACKIMAGE1"))
            Assert.Equal(2, File.ReadAllLines("FILE_BACKIMAGE2").Length)

            form.TextBox1.Clear()
            form.TextBox2.Clear()
            form.opn.PerformClick()
            Assert.Equal("平均値　　85.3", form.TextBox1.Text)
            Assert.Equal("普通", form.TextBox2.Text)
            ' The escaped slashes keep '/' literal, whatever date separator the culture uses.
            Assert.Equal(Now.ToString("yyyy\/MM\/dd") & "  の結果です、", form.ListBox1.Items(0))
        End Using
    End Sub

    <Fact>
    Public Sub History_HandsTheHistoryFileToNotepad()
        ' A notepad.exe of the test's own, first on PATH, writes down what it was given.
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        Dim given As String = Path.Combine(folder, "given")
        File.WriteAllText(Path.Combine(folder, "notepad.exe"), "#!/bin/sh" & vbLf & "echo ""$@"" > " & given & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(folder, "notepad.exe")).WaitForExit()
        Dim savedPath As String = Environment.GetEnvironmentVariable("PATH")
        ' ':' is the Unix PATH separator, and putting the folder first lets it win over any other
        ' notepad.exe.
        Environment.SetEnvironmentVariable("PATH", folder & ":" & savedPath)
        Try
            Using form As New Form1
                form.hist.PerformClick()
            End Using
            ' The script runs in its own process, so the loop polls up to 50 times at 100 ms each,
            ' about five seconds.
            For wait As Integer = 1 To 50
                If File.Exists(given) AndAlso File.ReadAllText(given) <> "" Then Exit For
                Threading.Thread.Sleep(100)
            Next
            ' Trim drops the newline echo adds, and the only argument expected is the history
            ' file's name.
            Assert.Equal("FILE_BACKIMAGE2", File.ReadAllText(given).Trim())
        Finally
            ' Restoring PATH in Finally keeps it intact for later tests even when an assertion
            ' fails.
            Environment.SetEnvironmentVariable("PATH", savedPath)
        End Try
    End Sub

    <Fact>
    Public Sub PrintPage_ShowsTheAverageAndTheRating()
        Using form As New Form1
            Assert.Equal(0, BluePixels(form))
            form.TextBox1.Text = "平均値　　85.3"
            Dim average As Integer = BluePixels(form)
            form.TextBox2.Text = "普通"
            ' The average alone must add blue, and adding the rating must add more.
            Assert.True(average > 0 AndAlso BluePixels(form) > average)
        End Using
    End Sub

    ' Prints the form's document as the preview does and counts the blue pixels of its page.
    Private Function BluePixels(form As Form1) As Integer
        Dim preview As New Printing.PreviewPrintController
        form.PrintDocument1.PrintController = preview
        form.PrintDocument1.Print()
        ' Copying the first page's image into a Bitmap gives access to GetPixel.
        Dim page As New Bitmap(preview.GetPreviewPageInfo()(0).Image)
        Dim count As Integer
        For y As Integer = 0 To page.Height - 1
            For x As Integer = 0 To page.Width - 1
                Dim c As Color = page.GetPixel(x, y)
                ' A pixel counts as blue when its blue channel is above 200 and its red and green
                ' are both below 100.
                If c.B > 200 AndAlso c.R < 100 AndAlso c.G < 100 Then count += 1
            Next
        Next
        Return count
    End Function

    <Fact>
    Public Sub PrintAfterPreview_ReachesThePrinter()
        Using form As New Form1
            form.Show()
            ' Closing the dialog from its own Shown handler, after DoEvents handles pending
            ' messages, lets the preview click return.
            AddHandler form.PrintPreviewDialog1.Shown, Sub()
                                                           Application.DoEvents()
                                                           form.PrintPreviewDialog1.Close()
                                                       End Sub
            form.printpre.PerformClick()
            Dim before As Integer = PrinterJobs()
            form.print.PerformClick()
            Assert.Equal(before + 1, PrinterJobs())
        End Using
    End Sub

    Private Function PrinterJobs() As Integer
        ' With -W all, lpstat -o lists jobs in every state, completed ones included, one per line.
        Dim lpstat As Process = Process.Start(New ProcessStartInfo("lpstat", "-W all -o") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim jobs As String = lpstat.StandardOutput.ReadToEnd()
        lpstat.WaitForExit()
        Return jobs.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        Dim form As New Form1
        form.Show()
        form.endo.PerformClick()
        ' Closing a shown, non-modal form disposes it, so IsDisposed proves the exit item closed
        ' the window.
        Assert.True(form.IsDisposed)
    End Sub

End Class
