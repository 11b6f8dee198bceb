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
        Directory.CreateDirectory(Path.GetDirectoryName(LastSession))
        File.WriteAllText(LastSession, "not a design")
        Dim f As Form2 = Start(keepLast:=True)
        Assert.Equal(28D, f.NumericUpDown5.Value)
        Assert.Equal("1.94", f.Label23.Text)
    End Sub

End Class
