''' <summary>
''' Checks what Form2 shows when it starts: the default design's results, and what happens when the
''' last session file is not a design or holds a value out of range. WriteDesign writes a design
''' file whose twelfth line the tests vary, and Answer replies to the modal windows that startup
''' opens.
''' </summary>
Public Class StartTests
    Inherits Ui

    <Fact>
    Public Sub MainWindowLoadsTheDefaultDesignAndShowsItsResults()
        Dim f As Form2 = Start()
        Assert.Equal("S-Pillar - Untitled Document", f.Text)
        Assert.Equal("45.0", f.Label22.Text)
        Assert.Equal("45.0", f.Label8.Text)
        Assert.Equal("1.94", f.Label23.Text)
        Assert.Equal("1.61", f.Label37.Text)
        Assert.Equal("75", f.Label38.Text)
        Assert.Equal("No warnings for this pillar design.", f.RichLabel37.Text)
        Assert.Contains("Development FOS: 1.94", f.RichLabel22.Text)
        Assert.True(IsOpen(Of RestrictionsForm)())
    End Sub

    <Fact>
    Public Sub LastSessionThatIsNotADesignStartsWithTheDefaults()
        ' The folder under Personal may not exist yet, and WriteAllText does not create it.
        Directory.CreateDirectory(Path.GetDirectoryName(LastSession))
        File.WriteAllText(LastSession, "not a design")
        Dim f As Form2 = Start(keepLast:=True)
        Assert.Equal(28D, f.NumericUpDown5.Value)
        Assert.Equal("1.94", f.Label23.Text)
    End Sub

    Private Shared Sub WriteDesign(ByVal file As String, ByVal ucs As String)
        IO.File.WriteAllLines(file, {"Pillar design 1", "Meters", "20", "6", "20", "6", "5", "10", "100", "10", "1.4", ucs, "", "False", "False", "True", "False"})
    End Sub

    ''' <summary>
    ''' A last session out of range is replaced by the defaults file, which is tried once.
    ''' </summary>
    <Fact>
    Public Sub LastSessionOutOfRangeFallsBackToTheDefaultsFile()
        Dim defaults As String = Path.Combine(Directory.CreateDirectory(Path.GetDirectoryName(LastSession)).FullName, "SpillarDefault.ini")
        Try
            ' 1000 in the twelfth line puts the last session out of range, so startup loads the
            ' defaults file, whose 100 reaches NumericUpDown9.
            WriteDesign(LastSession, "1000")
            WriteDesign(defaults, "100")
            Answer(Press("OK"))
            Dim f As Form2 = Start(keepLast:=True)
            Assert.True(loadOK)
            Assert.Equal(100D, f.NumericUpDown9.Value)
            Assert.Equal(20D, f.NumericUpDown1.Value)
            Dispose()
            WriteDesign(LastSession, "1000")
            WriteDesign(defaults, "1000")
            Dim third As Boolean = False
            ' Both files are now out of range. The second reply deletes the defaults file; a third
            ' modal window would set third, so third staying False shows the defaults file is
            ' tried once.
            Dim t As Timer = Answer(Press("OK"), Sub(g)
                                                     File.Delete(defaults)
                                                     Press("OK")(g)
                                                 End Sub, Sub(g)
                                                              third = True
                                                              Press("OK")(g)
                                                          End Sub)
            Start(keepLast:=True)
            ' Answer stops its timer only when it runs its last action, so it is stopped here in
            ' case the third never runs.
            t.Stop()
            Assert.False(third)
        Finally
            ' Removed so later starts do not find a defaults file.
            File.Delete(defaults)
        End Try
    End Sub

End Class
