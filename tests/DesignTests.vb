''' <summary>
''' Drives Form2 through its inputs and checks the results, warnings and conclusions it displays;
''' expected numbers match the Form2_Load defaults of 90 ft heading centres, 45 ft rooms, 28 ft
''' height and 6400 psi.
''' </summary>
Public Class DesignTests
    Inherits Ui

    <Fact>
    Public Sub DimensionChangeRecomputesTheResults()
        Dim f As Form2 = Start()
        ' Width is heading centres minus room width, 160 − 150 = 10.0 ft, and W:H is 10/28 ≈ 0.36.
        f.NumericUpDown1.Value = 160
        f.NumericUpDown2.Value = 150
        Assert.Equal("10.0", f.Label22.Text)
        Assert.Equal("0.36", f.Label37.Text)
        Assert.Contains("Warning: Pillar width becoming too narrow.", f.RichLabel37.Text)
        Assert.Contains("Pillar width: 10.0", f.RichLabel22.Text)
    End Sub

    <Fact>
    Public Sub SquareAndRectangularPillars()
        Dim f As Form2 = Start()
        Assert.False(f.NumericUpDown3.Enabled)
        f.RadioButton2.Checked = True
        Assert.True(f.NumericUpDown3.Enabled)
        ' With cross-cut centres of 135 and a width of 45, the length is 135 − 45 = 90.0 ft;
        ' switching back to square resets NumericUpDown3 to the heading centres and restores FOS
        ' 1.94.
        f.NumericUpDown3.Value = 135
        Assert.Equal("90.0", f.Label8.Text)
        Assert.Equal("2.82", f.Label23.Text)
        f.RadioButton1.Checked = True
        Assert.False(f.NumericUpDown3.Enabled)
        Assert.Equal(90D, f.NumericUpDown3.Value)
        Assert.Equal("1.94", f.Label23.Text)
    End Sub

    <Fact>
    Public Sub BenchingGivesTheBenchedResultsAndWarnings()
        Dim f As Form2 = Start()
        ' Benched W:H is 45/60 = 0.75 from the 60 ft default bench height, which trips the < 0.8
        ' warning alongside an FOS of 1.24, below 1.8.
        f.CheckBox1.Checked = True
        Assert.True(f.NumericUpDown6.Enabled)
        Assert.True(f.PictureBoxLegendBen.Visible)
        Assert.Equal("1.24", f.Label39.Text)
        Assert.Equal("0.75", f.Label40.Text)
        Assert.Contains("Warning: Benched FOS < 1.8.", f.RichLabel37.Text)
        Assert.Contains("Warning: Benched W:H ratio < 0.8.", f.RichLabel37.Text)
        Assert.Contains("The benched pillar design is outside of the recommended design area.", f.RichLabel40.Text)
        f.CheckBox1.Checked = False
        Assert.Equal("--", f.Label39.Text)
        Assert.False(f.PictureBoxLegendBen.Visible)
    End Sub

    <Fact>
    Public Sub StrengthChosenFromTheTableReachesTheUcsInput()
        Dim f As Form2 = Start()
        Answer(Sub(g)
                   CType(g, Form6).RadioButton2.Checked = True
                   Press("Done")(g)
               End Sub)
        f.Button1.PerformClick()
        f.Button7.PerformClick()
        Dim low As Boolean = False
        ' The second pass checks that the earlier RadioButton2 choice is the active control when
        ' the dialog reopens, then picks RadioButton3, whose 11900 psi lands in NumericUpDown9.
        Answer(Sub(g)
                   low = g.ActiveControl Is CType(g, Form6).RadioButton2
                   CType(g, Form6).RadioButton3.Checked = True
                   Press("Done")(g)
               End Sub)
        f.Button7.PerformClick()
        Assert.True(low)
        Assert.Equal(11900D, f.NumericUpDown9.Value)
        Assert.Equal("3.60", f.Label23.Text)
    End Sub

    <Fact>
    Public Sub LargeDiscontinuitiesLowerTheFosAndWarn()
        Dim f As Form2 = Start()
        f.CheckBox2.Checked = True
        Assert.True(f.NumericUpDown11.Enabled)
        Assert.True(CDbl(f.Label23.Text) < 1.94)
        Assert.Contains("Warning: Potential impact of large discontinuities for the development pillars.", f.RichLabel37.Text)
        ' Lowering the dip from the default 80° to 60° moves the warning from potential to high
        ' impact; unticking restores the joint-free FOS.
        f.NumericUpDown11.Value = 60
        Assert.Contains("Warning: High impact of large discontinuities for the development pillars.", f.RichLabel37.Text)
        f.CheckBox2.Checked = False
        Assert.Equal("1.94", f.Label23.Text)
    End Sub

    <Fact>
    Public Sub InvalidDimensionsCanNotUpdate()
        Dim f As Form2 = Start()
        ' A room width of 100 exceeds the 90 ft heading centres, giving a width of −10.
        f.NumericUpDown2.Value = 100
        Assert.Contains("S-Pillar can not update because the current pillar dimensions are invalid.", f.RichLabel37.Text)
    End Sub

    <Fact>
    Public Sub UnitsSwitchKeepsTheDesign()
        Dim f As Form2 = Start()
        ' 45 ft is 45/3.2808 ≈ 13.7 m; FOS has no unit, so it stays 1.94, and UCS returns as
        ' 6400/145 × 145 = 6400 psi.
        f.MenuItem23.PerformClick()
        Assert.Equal("(m)", f.Label26.Text)
        Assert.Equal("13.7", f.Label22.Text)
        Assert.Equal("1.94", f.Label23.Text)
        f.MenuItem24.PerformClick()
        Assert.Equal("45.0", f.Label22.Text)
        Assert.Equal(6400D, f.NumericUpDown9.Value)
    End Sub

    <Fact>
    Public Sub DiscontinuityFactorsFollowTheirRules()
        Assert.Equal(0, DDF(degrad(30), 1))
        Assert.Equal(0, DDF(Math.PI / 2, 1))
        Assert.Equal(1 - Math.Tan(degrad(30)), DDF(degrad(45), 0.5), 9)
        Assert.True(DDF(degrad(60), 0.8) > DDF(degrad(60), 1.6))
        Assert.Equal(0.25, FF(10, 40))
        Assert.Equal(1, FF(50, 35))
    End Sub

    <Fact>
    Public Sub NarrowButSafePillarHasAnIncreasedRisk()
        Dim f As Form2 = Start()
        ' A width of 44 − 20 = 24 ft gives an FOS of 1.91, which still draws the increased-risk
        ' conclusion.
        f.NumericUpDown1.Value = 44
        f.NumericUpDown2.Value = 20
        f.NumericUpDown4.Value = 20
        Assert.Equal("1.91", f.Label23.Text)
        Assert.Contains("The development pillar design has an increased risk of instability.", f.RichLabel40.Text)
    End Sub

    <Fact>
    Public Sub HighStressIsOutsideTheDesignArea()
        Dim f As Form2 = Start()
        ' 3000 ft is the feet-mode maximum cover, enough to push stress past 25% of UCS.
        f.NumericUpDown7.Value = 3000
        Assert.Contains("Warning: Pillar stress > 25% UCS.", f.RichLabel37.Text)
        Assert.Contains("The development pillar design is outside of the recommended design area.", f.RichLabel40.Text)
    End Sub

    <Fact>
    Public Sub PointOffTheChartIsFlagged()
        Dim f As Form2 = Start()
        Assert.False(f.Label20.Visible)
        ' A 10 ft height lifts W:H to 45/10 = 4.5, which makes Label20 visible.
        f.NumericUpDown5.Value = 10
        Assert.True(f.Label20.Visible)
    End Sub

End Class
