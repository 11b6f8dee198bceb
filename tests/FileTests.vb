''' <summary>
''' Drives Form2's file commands by clicking its menu items, with Answer queued first to reply to
''' each modal window a click opens, and checks what is saved, opened, reset, exported and printed.
''' ChangeDesign and AssertChangedDesign are a pair: each value one moves away from the defaults,
''' the other checks, so they change together. Files go into a per-test temporary folder, and
''' Ui.Dispose closes the windows after each test.
''' </summary>
Public Class FileTests
    Inherits Ui

    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test writes its files into its own
    ''' randomly named folder.
    ''' </summary>
    Private ReadOnly folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    Private Shared Sub ChangeDesign(ByVal f As Form2)
        f.MenuItem23.PerformClick()
        f.RadioButton2.Checked = True
        f.NumericUpDown3.Value = 40
        f.NumericUpDown5.Value = 10
        f.CheckBox1.Checked = True
        f.NumericUpDown6.Value = 15
        f.CheckBox2.Checked = True
        f.NumericUpDown10.Value = 20
        f.NumericUpDown11.Value = 60
        f.NumericUpDown9.Value = 100
    End Sub

    Private Shared Sub AssertChangedDesign(ByVal f As Form2)
        Assert.True(f.MenuItem23.Checked)
        Assert.Equal("(m)", f.Label26.Text)
        Assert.True(f.RadioButton2.Checked)
        Assert.Equal(40D, f.NumericUpDown3.Value)
        Assert.Equal(10D, f.NumericUpDown5.Value)
        Assert.True(f.CheckBox1.Checked)
        Assert.Equal(15D, f.NumericUpDown6.Value)
        Assert.True(f.CheckBox2.Checked)
        Assert.Equal(20D, f.NumericUpDown10.Value)
        ' Rounded to nine decimal places, so a value that differs from 60 only beyond them still
        ' passes.
        Assert.Equal(60D, Math.Round(f.NumericUpDown11.Value, 9))
        Assert.Equal(100D, f.NumericUpDown9.Value)
    End Sub

    <Fact>
    Public Sub SaveThenOpenBringsBackEveryValue()
        Dim f As Form2 = Start()
        Dim design As String = Path.Combine(folder, "a.spd")
        ChangeDesign(f)
        Dim fos As String = f.Label23.Text
        ' Answer is set up before the click because PerformClick does not return until the modal
        ' window closes; the timer ticks inside that window's message loop.
        Answer(Press("Save", design))
        f.MenuItem4.PerformClick()
        f.NumericUpDown5.Value = 5
        f.RadioButton1.Checked = True
        f.CheckBox2.Checked = False
        ' The first modal window gets No and the next is cancelled; NumericUpDown5 still holding 5
        ' shows the cancelled open changed nothing.
        Answer(Press("No"), Press("Cancel"))
        f.MenuItem12.PerformClick()
        Assert.Equal(5D, f.NumericUpDown5.Value)
        Answer(Press("No"), Press("Open", design))
        f.MenuItem12.PerformClick()
        AssertChangedDesign(f)
        Assert.Equal(fos, f.Label23.Text)
        Assert.Equal("S-Pillar - " & design, f.Text)
    End Sub

    <Fact>
    Public Sub OpeningAFileThatIsNotADesignRestoresTheDefaults()
        Dim f As Form2 = Start()
        Dim other As String = Path.Combine(folder, "b.spd")
        ' Plain text with no design layout, so opening it cannot load a design.
        File.WriteAllText(other, "not a design")
        ChangeDesign(f)
        Answer(Press("No"), Press("Open", other))
        f.MenuItem12.PerformClick()
        ' MenuItem24 checked, NumericUpDown5 at 28 and Label23 at 1.94 are the default design's
        ' values, as NewRestoresTheDefaults also asserts.
        Assert.True(f.MenuItem24.Checked)
        Assert.Equal(28D, f.NumericUpDown5.Value)
        Assert.Equal("1.94", f.Label23.Text)
    End Sub

    <Fact>
    Public Sub ClosingWritesTheLastSessionThatTheNextStartRestores()
        Dim f As Form2 = Start()
        ChangeDesign(f)
        My_xy_chart.My.MyProject.Forms.RestrictionsForm.CheckBox1.Checked = True
        Assert.False(showabout)
        f.MenuItem15.PerformClick()
        Dispose()
        f = Start(keepLast:=True)
        AssertChangedDesign(f)
        ' RestrictionsForm is open after a default start, so its absence here shows the CheckBox1
        ' choice was carried through the last session.
        Assert.False(IsOpen(Of RestrictionsForm)())
    End Sub

    <Fact>
    Public Sub NewRestoresTheDefaults()
        Dim f As Form2 = Start()
        Dim design As String = Path.Combine(folder, "c.spd")
        ChangeDesign(f)
        Answer(Press("Save", design))
        f.MenuItem4.PerformClick()
        Dim saved As String = File.ReadAllText(design)
        Answer(Press("No"))
        f.MenuItem2.PerformClick()
        Assert.Equal("S-Pillar - Untitled", f.Text)
        Assert.Equal("(ft)", f.Label26.Text)
        Assert.Equal(28D, f.NumericUpDown5.Value)
        Assert.False(f.CheckBox1.Checked)
        Assert.Equal("1.94", f.Label23.Text)
        Answer(Press("Cancel"))
        ' Cancelling MenuItem8's file window must leave the saved file unchanged, compared as
        ' text.
        f.MenuItem8.PerformClick()
        Assert.Equal(saved, File.ReadAllText(design))
    End Sub

    <Fact>
    Public Sub ExportWritesTheSummary()
        Dim f As Form2 = Start()
        Dim text As String = Path.Combine(folder, "a.txt")
        Answer(Press("Save", text))
        f.MenuItem5.PerformClick()
        Dim lines() As String = File.ReadAllLines(text)
        Assert.Contains("Development FOS: 1.94", lines)
        Assert.Contains("Extraction: 75 %", lines)
    End Sub

    ''' <summary>
    ''' Mono's print controllers, the preview's too, need a printer, so the page is drawn on a bitmap.
    ''' </summary>
    <Fact>
    Public Sub PrintedPageCarriesTheSummary()
        Dim f As Form2 = Start()
        ' Mine A is typed into the first modal window and confirmed, and the second window is
        ' cancelled.
        Answer(Press("OK", "Mine A"), Press("Cancel"))
        f.MenuItem3.PerformClick()
        Assert.StartsWith("Mine A", f.RichLabel22.Text)
        Dim doc As Printing.PrintDocument = GetType(Form2).GetMethod("PreparePrintDocument", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, Nothing)
        Dim page As New Bitmap(850, 1100)
        Dim g As Graphics = Graphics.FromImage(page)
        g.Clear(Color.White)
        Dim args As New Printing.PrintPageEventArgs(g, New Rectangle(0, 0, 850, 1100), New Rectangle(0, 0, 850, 1100), Nothing)
        ' OnPrintPage is protected; invoking it raises the PrintPage handlers, which draw onto the
        ' bitmap's Graphics.
        GetType(Printing.PrintDocument).GetMethod("OnPrintPage", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(doc, {args})
        Dim dark As Integer = 0
        ' Every second pixel each way is sampled, 425 by 550 or 233,750 points; more than 100 dark
        ' ones rules out a blank white page.
        For x As Integer = 0 To page.Width - 1 Step 2
            For y As Integer = 0 To page.Height - 1 Step 2
                If page.GetPixel(x, y).GetBrightness() < 0.5 Then dark += 1
            Next
        Next
        Assert.True(dark > 100)
    End Sub

End Class
