' Recalculates a pillar design each time one of the form's inputs changes, and shows the result as
' figures, warning text and two drawings. The spin-box, radio and checkbox handlers all call
' updatepillar. It reads the spin boxes into shared form fields, converting them out of feet when
' that unit is chosen, and derives pillar width, length, strength, stress, factor of safety and
' extraction before filling the two rich text boxes. It then refreshes both picture boxes, whose
' Paint handlers redraw from those same fields, so the redraw must come after the calculation. The
' fields set here are also read by textresults.
Imports System.Math
Imports System.Environment

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    'global declarations

    Dim We As Single
    ''' <summary>
    ''' We (above) and WeBench hold the effective width fed into the strength formula for the
    ''' development and benched heights; minw and maxw are the shorter and longer plan sides, and FR
    ''' is the blend weight between them.
    ''' </summary>
    Dim WeBench As Single
    Dim minw As Single
    Dim maxw As Single
    Dim FR As Single
    ''' <summary>
    ''' Counts calls to updatepillar that get past the changeunits check, including calls that then
    ''' stop because loadOK is still False.
    ''' </summary>
    Dim savechangescount As Integer

    ''' <summary>
    ''' RichLabel40 holds the stability summary and RichLabel37 the warning list; Label20, with
    ''' ErrorProvider1, flags a chart point that would fall outside the plotted range.
    ''' </summary>
    Friend WithEvents RichLabel40 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents RichLabel37 As System.Windows.Forms.RichTextBox

    Private Sub updatepillar()

        ' The three line arrays are regrown to 201 slots on every call, because each display step
        ' below trims them to the used count before assigning them to Lines.
        ReDim Preserve strarray2(0 To 200)
        ReDim Preserve strarray3(0 To 200)
        ReDim Preserve strArray(0 To 200)

        Dim ftfacextra As Double
        Dim ftfacdisp As Double
        Dim miningstability As Boolean

        miningstability = False

        ' The changeunits exit comes before the counter; the loadOK exit comes after it.
        If changeunits = True Then
            Exit Sub
        End If

        savechangescount += 1

        If loadOK = False Then Exit Sub

' Any run-time error from here up to the second On Error statement jumps to ErrorHand, which
' replaces both texts with an out-of-range message.
On Error GoTo ErrorHand
        ' Both boxes start from their all-clear text and white background; later steps overwrite
        ' them only when there is something to report.
        gotsimresults = False
        RichLabel37.Text = ("No warnings for this pillar design.")
        RichLabel37.BackColor = Color.White
        RichLabel40.Text = ("Pillar design is stable based upon similar conditions in the observation database.")
        RichLabel40.BackColor = Color.White

        ' ftfacdisp divides every length read from a spin box, so 65.616 entered in feet becomes
        ' 20, while ftfacextra divides the UCS by 145 in feet mode and leaves it as entered
        ' otherwise; ftfac is set for other code.
        If units = "Feet" Then
            ftfac = 3.2808
        Else
            ftfac = 1
        End If

        If units = "Feet" Then
            ftfacdisp = 3.2808
            ftfacextra = 145
        Else
            ftfacdisp = 1
            ftfacextra = 1
        End If

        If CheckBox1.Checked = True Then
            NumericUpDown6.Enabled = True
            gotbench = True
        Else
            NumericUpDown6.Enabled = False
            gotbench = False
        End If

        ' Pillar width is centre spacing minus opening width: centres of 20 and a room width of 6
        ' give a pillar 14 wide.
        Headingcent = NumericUpDown1.Value / ftfacdisp
        roomw = NumericUpDown2.Value / ftfacdisp
        pwidth = Headingcent - roomw
        xcutw = NumericUpDown4.Value / ftfacdisp

        ' A width below 0.1, including a negative one when the opening exceeds the centres, stops
        ' the update with a single message; the summary keeps the all-clear text set above, and
        ' the pictures are not refreshed.
        If pwidth < 0.1 Then
            Array.Clear(strarray2, 1, linecount2)
            linecount2 = 0
            addline2("S-Pillar can not update because the current pillar dimensions are invalid.  Please refer to the help section on dimension limits.")
            ReDim Preserve strarray2(0 To linecount2)
            If linecount2 > 0 Then
                RichLabel37.BackColor = Color.LightGoldenrodYellow
                RichLabel37.SelectionFont = New Font("Arial", 10, FontStyle.Regular)
                RichLabel37.SelectionColor = Color.Black
                RichLabel37.Lines = strarray2
            Else
                RichLabel37.BackColor = Color.White
            End If
            Exit Sub
        End If

        ' For square pillars, crosscut centres are forced to crosscut width plus pillar width so
        ' that length equals width; assigning a different Value raises ValueChanged, which runs
        ' updatepillar again before this call continues.
        If squarepilla = True Then
            NumericUpDown3.Value = (xcutw + pwidth) * ftfacdisp
        End If

        Xcutcent = NumericUpDown3.Value / ftfacdisp
        pheight = NumericUpDown5.Value / ftfacdisp
        benchheight = NumericUpDown6.Value / ftfacdisp

        ' A rectangular pillar's length is crosscut centres minus crosscut width, the same way its
        ' width comes from the heading values.
        If squarepilla = True Then
            plength = pwidth
        Else : plength = Xcutcent - xcutw
        End If

        cover = NumericUpDown7.Value / ftfacdisp

        maxcover = cover

        LJspacing = NumericUpDown10.Value / ftfacdisp
        ' Dip is entered in degrees and converted to radians, so 90 becomes π/2.
        ljdip = (NumericUpDown11.Value * PI) / 180

        ' The labels convert back to display units, so a 14 m width reads 45.9 in feet mode.
        Label22.Text = Format((pwidth * ftfacdisp), "###.0")
        Label8.Text = Format((plength * ftfacdisp), "###.0")
        ucs = NumericUpDown9.Value / ftfacextra

        GSIfac = 0.6481481481481481

        ' minw and maxw are ordered by size so that the W:H ratio, the strength blend and the
        ' joint checks always use the shorter side as width.
        If squarepilla = False Then
            If plength > pwidth Then
                minw = (pwidth)
                maxw = (plength)
            Else
                minw = (plength)
                maxw = (pwidth)
            End If
        Else
            minw = (pwidth)
            maxw = (pwidth)
        End If
        ' MJfac is fixed at 1 here; LJfac is 1 minus the product of DDF (from dip and W:H) and FF
        ' (from width and joint spacing), and stays 1 without a joint. Label41 shows the longer
        ' side over the joint spacing.
        MJfac = 1
        If gotLJoint = True Then
            LJfac = 1 - (DDF(ljdip, (minw / pheight)) * FF(minw, LJspacing))
            Label41.Text = Format(maxw / LJspacing, "0.00")
        Else
            LJfac = 1
        End If

        ' A square pillar uses its width; a rectangular one blends from minw toward
        ' 2·minw·maxw/(minw+maxw) by FR, which is 0.5 at W:H 0.8, nears 1 above and 0 below. With
        ' minw 10, maxw 20 and height 10, FR≈0.895 and We≈10+3.33×0.895≈12.98.
        If squarepilla = True Then
            We = pwidth
        Else
            FR = 1 / (1 + (minw / pheight / 0.8) ^ (-9.6))
            We = minw + ((((4 * minw * maxw) / (2 * (minw + maxw))) - minw) * FR)
        End If

        ' Strength grows with We^0.3 and falls with height^0.59; GSIfac is the same fixed factor
        ' for every design.
        pstrength = ucs * GSIfac * LJfac * MJfac * (We ^ 0.3) / (pheight ^ 0.59)
        ' Stress uses the tributary area: cover 300, centres 20×20 and a 14×14 pillar give
        ' 0.025×300×400/196≈15.3, and extraction is (1−196/400)×100 = 51.
        pstress = 0.025 * cover * (Headingcent * Xcutcent) / (minw * maxw)
        Extract = (1 - ((minw * maxw) / (Headingcent * Xcutcent))) * 100

        ' A stress that is not positive, such as zero cover, gives an FOS of 0 instead of a
        ' division, which plots at the bottom of the chart.
        If pstress > 0 Then
            pFOS = pstrength / pstress
        Else
            pFOS = 0
        End If
        Label23.Text = Format(pFOS, "#0.00")

        Label38.Text = Format(Extract, "#.#")

        ' The benched case reuses the plan dimensions with benchheight in place of pheight; stress
        ' is copied unchanged because the load on the pillar does not depend on its height.
        If gotbench = True Then
            MJfac = 1
            If gotLJoint = True Then
                LJfacBench = 1 - (DDF(ljdip, (minw / benchheight)) * FF(minw, LJspacing))
            Else
                LJfacBench = 1
            End If
            If squarepilla = True Then
                WeBench = pwidth
            Else
                FR = 1 / (1 + (minw / benchheight / 0.8) ^ (-9.6))
                WeBench = minw + ((((4 * minw * maxw) / (2 * (minw + maxw))) - minw) * FR)
            End If
            pstrengthbench = ucs * GSIfac * LJfacBench * MJfac * (WeBench ^ 0.3) / (benchheight ^ 0.59)
            pstressbench = pstress

            If pstressbench > 0 Then
                pFOSbench = pstrengthbench / pstressbench
            Else
                pFOSbench = 0
            End If
            Label39.Text = Format(pFOSbench, "#0.00")
        Else
            ' Without benching, LJfacBench is set to 1, so the combined discontinuity warning
            ' further down can only fire when benching.
            Label39.Text = "--"
            LJfacBench = 1
        End If

        Label37.Text = Format(minw / pheight, "#0.00")

        If gotbench = True Then
            Label40.Text = Format(minw / benchheight, "#0.00")
        Else
            Label40.Text = "--"
        End If

        ' Label41 is re-enabled on each call, and when CheckBox2 is clear its joint ratio from
        ' above is replaced by "--".
        Label41.Enabled = True

        If CheckBox2.Checked = False Then
            Label41.Text = "--"
            Label41.Enabled = False
        End If

        Label20.Visible = False

        ' These limits match the chart axes drawn in PictureBox2_Paint, so Label20 appears exactly
        ' when a dot would land past W:H 3 or FOS 10.
        If pFOS > 10 Or minw / pheight > 3 Or (gotbench And (pFOSbench > 10 Or minw / benchheight > 3)) Then
            Label20.Visible = True

            ErrorProvider1.SetError(Label20, "A point is plotted out of the range of the chart.  Check the W:H ratio and/or factor of safety.")
        End If

        ' Both line lists are emptied before being rebuilt, and each warning is followed by a
        ' blank line to space the box.
        Array.Clear(strarray2, 1, linecount2)
        Array.Clear(strarray3, 1, linecount3)
        linecount2 = 0
        linecount3 = 0

        If pFOS < 1.8 Then
            addline2("Warning: Development FOS < 1.8.")
            addline2("")
        End If
        ' Rounding to two decimals first makes the check agree with the label: a ratio of 0.796
        ' shows as 0.80 and raises no warning.
        If CDbl(Format(minw / pheight, "#0.00")) < 0.8 Then
            addline2("Warning: Development W:H ratio < 0.8.")
            addline2("")
        End If
        If gotbench = True Then
            If pFOSbench < 1.8 Then
                addline2("Warning: Benched FOS < 1.8.")
                addline2("")
            End If
            If CDbl(Format(minw / benchheight, "#0.00")) < 0.8 Then
                addline2("Warning: Benched W:H ratio < 0.8.")
                addline2("")
            End If
        End If
        If pstress > ucs / 4 Then
            addline2("Warning: Pillar stress > 25% UCS.")
            addline2("")
        End If
        ' The length limits are compared with converted values, so the same physical limit applies
        ' in either unit; both unit branches add identical text.
        If roomw > 18.29268292682927 Then
            If units = "Feet" Then
                addline2("Warning: Heading width becoming excessive.")
                addline2("")
            Else
                addline2("Warning: Heading width becoming excessive.")
                addline2("")
            End If
        End If
        If xcutw > 18.29268292682927 Then
            If units = "Feet" Then
                addline2("Warning: Crosscut width becoming excessive.")
                addline2("")
            Else
                addline2("Warning: Crosscut width becoming excessive.")
                addline2("")
            End If
        End If
        If minw < 7.621951219512195 Then
            If units = "Feet" Then
                addline2("Warning: Pillar width becoming too narrow.")
                addline2("")
            Else
                addline2("Warning: Pillar width becoming too narrow.")
                addline2("")
            End If
        End If
        If pheight > 18.29268292682927 Then
            If units = "Feet" Then
                addline2("Warning: Pillar height becoming excessive.")
                addline2("")
            Else
                addline2("Warning: Pillar height becoming excessive.")
                addline2("")
            End If
        End If
        If gotbench = True And benchheight > 18.29268292682927 Then
            If units = "Feet" Then
                addline2("Warning: Benched height becoming excessive.")
                addline2("")
            Else
                addline2("Warning: Benched height becoming excessive.")
                addline2("")
            End If
        End If

        ' When both the development and benched factors are under 0.8, one combined message
        ' replaces the separate ones via miningstability. Otherwise each case warns of high impact
        ' below 0.8, or of potential impact when the longer side is at least 0.3 of the joint
        ' spacing, as with 6 over a spacing of 20.
        If gotLJoint = True Then
            If LJfac < 0.8 And LJfacBench < 0.8 Then
                addline2("Warning: High impact of large discontinuities for the development and benched pillars.")
                addline2("")
                miningstability = True
            End If
            If miningstability = False Then
                If LJfac < 0.8 Then
                    addline2("Warning: High impact of large discontinuities for the development pillars.")
                    addline2("")
                ElseIf LJspacing > 0 AndAlso maxw / LJspacing >= 0.3 Then
                    addline2("Warning: Potential impact of large discontinuities for the development pillars.")
                    addline2("")
                End If
                If gotbench = True Then
                    If LJfacBench < 0.8 Then
                        addline2("Warning: High impact of large discontinuities for the benched pillars.")
                        addline2("")
                    ElseIf LJspacing > 0 AndAlso maxw / LJspacing >= 0.3 Then
                        addline2("Warning: Potential impact of large discontinuities for the benched pillars.")
                        addline2("")
                    End If
                End If
            End If
        End If

' From here on, an error ends the update without the out-of-range message, leaving the boxes as
' already set.
On Error GoTo ErrorHand2

        ' Without warnings, the box keeps the all-clear text set at the start, on a GhostWhite
        ' background.
        If linecount2 > 0 Then
            ReDim Preserve strarray2(0 To linecount2)
            RichLabel37.BackColor = Color.LightPink
            RichLabel37.SelectionFont = New Font("Arial", 10, FontStyle.Regular)
            RichLabel37.SelectionColor = Color.Black
            RichLabel37.Lines = strarray2
        Else
            RichLabel37.BackColor = Color.GhostWhite
        End If

        ' The summary is built only when warnings exist, and the first true branch wins. FOS above
        ' 1.8 and W:H above 0.8 with any flagged condition means increased risk; FOS or W:H below
        ' its limit means outside the design area; anything else is stable. FOS 2.5, W:H 1.2 and a
        ' narrow minw give increased risk.
        If linecount2 > 0 Then
            If pFOS > 1.8 And CDbl(Format(minw / pheight, "#0.00")) > 0.8 And gotLJoint = True And LJfac < 0.8 Then
                addline3("The development pillar design has an increased risk of instability.")
                addline3("Further investigation is recommended by a rock mechanics or geotechnical professional.")
                addline3("")
            ElseIf pFOS > 1.8 And CDbl(Format(minw / pheight, "#0.00")) > 0.8 And gotLJoint = True And maxw / LJspacing >= 0.3 Then
                addline3("The development pillar design has an increased risk of instability.")
                addline3("Further investigation is recommended by a rock mechanics or geotechnical professional.")
                addline3("")
            ElseIf pFOS > 1.8 And CDbl(Format(minw / pheight, "#0.00")) > 0.8 And minw < 7.621951219512195 Then
                addline3("The development pillar design has an increased risk of instability.")
                addline3("Further investigation is recommended by a rock mechanics or geotechnical professional.")
                addline3("")
            ElseIf pFOS > 1.8 And CDbl(Format(minw / pheight, "#0.00")) > 0.8 And roomw > 18.29268292682927 Then
                addline3("The development pillar design has an increased risk of instability.")
                addline3("Further investigation is recommended by a rock mechanics or geotechnical professional.")
                addline3("")
            ElseIf pFOS > 1.8 And CDbl(Format(minw / pheight, "#0.00")) > 0.8 And xcutw > 18.29268292682927 Then
                addline3("The development pillar design has an increased risk of instability.")
                addline3("Further investigation is recommended by a rock mechanics or geotechnical professional.")
                addline3("")
            ElseIf pFOS > 1.8 And CDbl(Format(minw / pheight, "#0.00")) > 0.8 And pstress > ucs / 4 Then
                addline3("The development pillar design has an increased risk of instability.")
                addline3("Further investigation is recommended by a rock mechanics or geotechnical professional.")
                addline3("")
            ElseIf pFOS > 1.8 And CDbl(Format(minw / pheight, "#0.00")) > 0.8 And pheight > 18.29268292682927 Then
                addline3("The development pillar design has an increased risk of instability.")
                addline3("Further investigation is recommended by a rock mechanics or geotechnical professional.")
                addline3("")
            ElseIf pFOS < 1.8 Or CDbl(Format(minw / pheight, "#0.00")) < 0.8 Then
                addline3("The development pillar design is outside of the recommended design area.")
                addline3("The design should not be pursued without further investigation by a rock mechanics or geotechnical professional.")
                addline3("")
            Else
                addline3("The development pillar is stable based upon similar conditions in the observation database.")
                addline3("")
            End If

            ' The benched chain repeats the development one with bench FOS, bench W:H and
            ' LJfacBench; the stress, width and opening checks use the shared development values.
            If gotbench = True Then
                If pFOSbench > 1.8 And CDbl(Format(minw / benchheight, "#0.00")) > 0.8 And gotLJoint = True And LJfacBench < 0.8 Then
                    addline3("The benched pillar design has an increased risk of instability.")
                    addline3("The design should not be pursued without further investigation by a rock mechanics or geotechnical professional.")
                    addline3("")
                ElseIf pFOSbench > 1.8 And CDbl(Format(minw / benchheight, "#0.00")) > 0.8 And gotLJoint = True And maxw / LJspacing >= 0.3 Then
                    addline3("The benched pillar design has an increased risk of instability.")
                    addline3("The design should not be pursued without further investigation by a rock mechanics or geotechnical professional.")
                    addline3("")
                ElseIf pFOSbench > 1.8 And CDbl(Format(minw / benchheight, "#0.00")) > 0.8 And minw < 7.621951219512195 Then
                    addline3("The benched pillar design has an increased risk of instability.")
                    addline3("The design should not be pursued without further investigation by a rock mechanics or geotechnical professional.")
                    addline3("")
                ElseIf pFOSbench > 1.8 And CDbl(Format(minw / benchheight, "#0.00")) > 0.8 And roomw > 18.29268292682927 Then
                    addline3("The benched pillar design has an increased risk of instability.")
                    addline3("The design should not be pursued without further investigation by a rock mechanics or geotechnical professional.")
                    addline3("")
                ElseIf pFOSbench > 1.8 And CDbl(Format(minw / benchheight, "#0.00")) > 0.8 And xcutw > 18.29268292682927 Then
                    addline3("The benched pillar design has an increased risk of instability.")
                    addline3("The design should not be pursued without further investigation by a rock mechanics or geotechnical professional.")
                    addline3("")
                ElseIf pFOSbench > 1.8 And CDbl(Format(minw / benchheight, "#0.00")) > 0.8 And pstress > ucs / 4 Then
                    addline3("The benched pillar design has an increased risk of instability.")
                    addline3("The design should not be pursued without further investigation by a rock mechanics or geotechnical professional.")
                    addline3("")
                ElseIf pFOSbench > 1.8 And CDbl(Format(minw / benchheight, "#0.00")) > 0.8 And benchheight > 18.29268292682927 Then
                    addline3("The benched pillar design has an increased risk of instability.")
                    addline3("The design should not be pursued without further investigation by a rock mechanics or geotechnical professional.")
                    addline3("")
                ElseIf pFOSbench < 1.8 Or CDbl(Format(minw / benchheight, "#0.00")) < 0.8 Then
                    addline3("The benched pillar design is outside of the recommended design area.")
                    addline3("The design should not be pursued without further investigation by a rock mechanics or geotechnical professional.")
                    addline3("")
                Else
                    addline3("The benched pillar is stable based upon similar conditions in the observation database.")
                    addline3("")
                End If
            End If
            ' The help pointer is always the last summary line, after both pillar verdicts.
            addline3("Please view the S-Pillar help system to learn more about the NORBETOR recommended design guidelines.")

            ReDim Preserve strarray3(0 To linecount3)
            RichLabel40.BackColor = Color.LightPink
            RichLabel40.SelectionFont = New Font("Arial", 10, FontStyle.Regular)
            RichLabel40.SelectionColor = Color.Black
            RichLabel40.Lines = strarray3
        Else
            RichLabel40.BackColor = Color.GhostWhite
        End If

        ' Refreshing makes both Paint handlers redraw from the values just computed.
        PictureBox2.Refresh()
        PictureBox1.Refresh()

        ' testsave counts only updates that reach this point; the ErrorHand path calls textresults
        ' but does not increment it.
        Call textresults()
        testsave += 1
        Exit Sub


' On error, both lists are cleared and each box gets a single pink message, so partial warnings
' from the failed pass are never shown.
ErrorHand:
        Array.Clear(strarray2, 1, linecount2)
        Array.Clear(strarray3, 1, linecount3)
        linecount2 = 0
        linecount3 = 0

        addline2("Warning: One or more of the inputs are out of range.")
        ReDim Preserve strarray2(0 To linecount2)
        RichLabel37.BackColor = Color.LightPink
        RichLabel37.SelectionFont = New Font("Arial", 10, FontStyle.Regular)
        RichLabel37.SelectionColor = Color.Black
        RichLabel37.Lines = strarray2
        addline3("Modify the dimensions so that S-Pillar can calculate the factor of safety and width-to-height ratio.  Please refer to the S-Pillar help system to review the recommended design limits.")
        ReDim Preserve strarray3(0 To linecount3)
        RichLabel40.BackColor = Color.LightPink
        RichLabel40.SelectionFont = New Font("Arial", 10, FontStyle.Regular)
        RichLabel40.SelectionColor = Color.Black
        RichLabel40.Lines = strarray3
        Call textresults()
        Exit Sub

ErrorHand2:
        Exit Sub
    End Sub

    Private Sub NumericUpDown_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged, _
        NumericUpDown2.ValueChanged, NumericUpDown3.ValueChanged, NumericUpDown4.ValueChanged, NumericUpDown5.ValueChanged, _
        NumericUpDown6.ValueChanged, NumericUpDown7.ValueChanged, NumericUpDown9.ValueChanged, NumericUpDown10.ValueChanged, _
        NumericUpDown11.ValueChanged
        ' Each listed spin box recalculates the whole design; no step is skipped based on which
        ' control changed.
        updatepillar()
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        ' Both radio buttons share this handler, and a switch raises CheckedChanged on each, so
        ' the design is recalculated twice; the crosscut-centre box is locked for square pillars
        ' because updatepillar sets it.
        squarepilla = RadioButton1.Checked
        NumericUpDown3.Enabled = Not squarepilla
        updatepillar()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Besides the bench-height box, which updatepillar also toggles, this handler shows or
        ' hides the bench labels and legend before recalculating.
        NumericUpDown6.Enabled = CheckBox1.Checked
        Label6.Enabled = CheckBox1.Checked
        Label32.Enabled = CheckBox1.Checked
        PictureBoxLegendBen.Visible = CheckBox1.Checked
        updatepillar()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Opens Form6 modally; the calculation does not resume until it is closed.
        Form6.ShowDialog()
    End Sub

    ''' <summary>
    ''' Draws the layout in plan: three by three pillars on the heading and crosscut centres, with
    ''' the openings between them, scaled so that three centres fit the box.
    ''' </summary>
    Private Sub PictureBox1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        ' With a 300×300 box and 20×20 centres, the scale is 300/20/3 = 5 pixels per unit; each
        ' pillar is inset by half an opening width from its centre-grid cell.
        Dim scale As Double = Math.Min(PictureBox1.ClientSize.Width / Headingcent, PictureBox1.ClientSize.Height / Xcutcent) / 3
        For i As Integer = 0 To 2
            For j As Integer = 0 To 2
                e.Graphics.FillRectangle(Brushes.DarkGray, CSng((roomw / 2 + i * Headingcent) * scale), _
                    CSng((xcutw / 2 + j * Xcutcent) * scale), CSng(pwidth * scale), CSng(plength * scale))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Draws the chart picture, with the case histories while showCaseHist, and plots the
    ''' development point and, when benching, the benched point: W:H 0-3 across, FOS 0-10 up.
    ''' </summary>
    Private Sub PictureBox2_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PictureBox2.Paint
        ' With w 300 and W:H 1.5, x = 150; with h 200 and FOS 2.5, y = 150 from the top. The 5
        ' subtracted from each centres the 10-pixel dot on that point.
        Dim w As Integer = PictureBox2.ClientSize.Width
        Dim h As Integer = PictureBox2.ClientSize.Height
        e.Graphics.DrawImage(IIf(showCaseHist, chartCasehistImage, chartBlankImage), 0, 0, w, h)
        e.Graphics.FillEllipse(Brushes.Blue, CSng(minw / pheight / 3 * w - 5), CSng(h - pFOS / 10 * h - 5), 10, 10)
        If gotbench Then
            e.Graphics.FillEllipse(Brushes.Red, CSng(minw / benchheight / 3 * w - 5), CSng(h - pFOSbench / 10 * h - 5), 10, 10)
        End If
    End Sub

End Class
