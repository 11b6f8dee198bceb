''' <summary>
''' Checks that RestrictionsForm, open after start, can be closed, reopened from MenuItem13 and
''' closed by its Button1, and that MenuItem28 opens About, which its Button1 closes.
''' </summary>
Public Class WindowTests
    Inherits Ui

    <Fact>
    Public Sub RestrictionsAndAboutOpenFromTheHelpMenuAndClose()
        Dim f As Form2 = Start()
        My_xy_chart.My.MyProject.Forms.RestrictionsForm.Close()
        Assert.False(IsOpen(Of RestrictionsForm)())
        f.MenuItem13.PerformClick()
        Assert.True(IsOpen(Of RestrictionsForm)())
        My_xy_chart.My.MyProject.Forms.RestrictionsForm.Button1.PerformClick()
        Assert.False(IsOpen(Of RestrictionsForm)())
        f.MenuItem28.PerformClick()
        Assert.True(IsOpen(Of About)())
        My_xy_chart.My.MyProject.Forms.About.Button1.PerformClick()
        Assert.False(IsOpen(Of About)())
    End Sub

End Class
