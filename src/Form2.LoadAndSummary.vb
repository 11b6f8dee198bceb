' Loads a pillar design into the input controls, either from a data file or from built-in
' defaults, and builds the text summary that is printed and exported. Design values are held in
' shared fields in metres and MPa. When units is "Feet", the loaders scale them to feet and psi
' and set each control's range for the chosen units. loadOK is cleared while the controls are
' filled, so CheckBox2_CheckedChanged does not call updatepillar on a half-loaded design, and it
' is set again at the end. textresults fills strArray, which both the print and the export menus
' use, from these fields and the result labels.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrintDialog As System.Windows.Forms.PrintDialog
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl

    ''' <summary>
    ''' Heading typed at print time. It stays set after printing and is reused by any later
    ''' textresults call.
    ''' </summary>
    Dim printheading As String



    Private Sub LoadPillarDesign()
        ' Limits the fallback to one try, so a defaults file whose values also fail cannot make
        ' Resume loop forever.
        Dim trieddefaults As Boolean = False

        ' A versioncheck of 1 sends loading to the built-in values instead of reading any file.
        If versioncheck = 1 Then
            LoadDefaultData()
        Else


            ' If the file is missing, GetData is skipped and the controls get whatever the shared
            ' fields already hold.
            If (System.IO.File.Exists(loadfile)) Then
                GetData(loadfile)

            End If

            ' No recalculation runs until every input holds its loaded value.
            loadOK = False
            unitlabels()
            ' Wide temporary ranges let any loaded value from 0 to 100000 be assigned. Setting
            ' NumericUpDown.Value outside Minimum..Maximum raises ArgumentOutOfRangeException,
            ' which would jump to err. The unit ranges are applied further down; narrowing Minimum
            ' or Maximum then pulls Value into range instead of raising.
            NumericUpDown1.Minimum = 0 : NumericUpDown1.Maximum = 100000
            NumericUpDown2.Minimum = 0 : NumericUpDown2.Maximum = 100000
            NumericUpDown3.Maximum = 100000 : NumericUpDown3.Minimum = 0
            NumericUpDown4.Minimum = 0 : NumericUpDown4.Maximum = 100000
            NumericUpDown5.Minimum = 0 : NumericUpDown5.Maximum = 100000
            NumericUpDown6.Minimum = 0 : NumericUpDown6.Maximum = 100000
            NumericUpDown7.Minimum = 0 : NumericUpDown7.Maximum = 100000
            NumericUpDown9.Minimum = 0 : NumericUpDown9.Maximum = 10000000000D
            NumericUpDown10.Minimum = 0 : NumericUpDown10.Maximum = 100000


            ' Lengths are stored in metres and strength in MPa. For feet, lengths scale by 3.2808
            ' and strength by 145; for example, ucs 44.138 gives 6400 psi. This assignment runs
            ' before the error handler is set.
            If units = "Feet" Then
                ftfac = 3.2808
                NumericUpDown9.Value = ucs * 145
            Else
                ftfac = 1
                NumericUpDown9.Value = ucs
            End If


            ' A value that falls outside its control's range lands at err, which retries with the
            ' defaults file.
            On Error GoTo err
            NumericUpDown1.Value = Headingcent * ftfac
            NumericUpDown2.Value = roomw * ftfac
            NumericUpDown3.Value = Xcutcent * ftfac
            NumericUpDown4.Value = xcutw * ftfac
            NumericUpDown5.Value = pheight * ftfac
            NumericUpDown6.Value = benchheight * ftfac
            NumericUpDown7.Value = cover * ftfac

            NumericUpDown10.Value = LJspacing * ftfac
            ' ljdip is held in radians and shown in degrees; for example, 1.3963 rad shows as 80.
            NumericUpDown11.Value = ljdip * 180 / Math.PI

            ' Setting CheckBox2.Checked can raise CheckedChanged, which repeats this enabling and
            ' sets gotLJoint. It skips updatepillar because loadOK is still False.
            If gotLJoint Then
                NumericUpDown10.Enabled = True
                NumericUpDown11.Enabled = True

                Label10.Enabled = True
                Label11.Enabled = True
                Label15.Enabled = True
                Label36.Enabled = True
                Label41.Enabled = True


                CheckBox2.Checked = True
            Else
                NumericUpDown10.Enabled = False
                NumericUpDown11.Enabled = False

                Label10.Enabled = False
                Label11.Enabled = False
                Label15.Enabled = False

                Label36.Enabled = False
                Label41.Enabled = False

                CheckBox2.Checked = False
            End If


            If gotbench Then
                NumericUpDown6.Enabled = True
                CheckBox1.Checked = True
                Label6.Enabled = True

                Label32.Enabled = True
            Else
                NumericUpDown6.Enabled = False
                CheckBox1.Checked = False
                Label6.Enabled = False

                Label32.Enabled = False
            End If


            ' A square pillar leaves the crosscut centres input disabled.
            If squarepilla Then
                RadioButton1.Checked = True
                RadioButton2.Checked = False
                NumericUpDown3.Enabled = False
            Else
                RadioButton1.Checked = False
                RadioButton2.Checked = True
                NumericUpDown3.Enabled = True
            End If


            If CheckBox2.Checked Then
                NumericUpDown10.Enabled = True
                NumericUpDown11.Enabled = True
            End If

            ' MenuItem24 marks feet and MenuItem23 metres. Ranges are in display units: feet
            ' strength runs 1000 to 50000 psi in steps of 1000, and metric strength 30 to 350 MPa
            ' in steps of 10.
            If units = "Feet" Then
                MenuItem23.Checked = False

                MenuItem24.Checked = True
                NumericUpDown1.Minimum = 5

                NumericUpDown1.Maximum = 200
                NumericUpDown2.Minimum = 5
                NumericUpDown2.Maximum = 200

                NumericUpDown3.Maximum = 200
                NumericUpDown3.Minimum = 5

                NumericUpDown4.Minimum = 5
                NumericUpDown4.Maximum = 200
                NumericUpDown5.Minimum = 5
                NumericUpDown5.Maximum = 200
                NumericUpDown6.Minimum = 5
                NumericUpDown6.Maximum = 200

                NumericUpDown7.Minimum = 50
                NumericUpDown7.Maximum = 3000
                NumericUpDown9.Minimum = 1000
                NumericUpDown9.Maximum = 50000
                NumericUpDown9.Increment = 1000

                NumericUpDown10.Minimum = 5
                NumericUpDown10.Maximum = 500
            Else

                MenuItem23.Checked = True
                MenuItem24.Checked = False

                NumericUpDown1.Minimum = 3
                NumericUpDown1.Maximum = 75
                NumericUpDown2.Maximum = 75
                NumericUpDown2.Minimum = 3
                NumericUpDown3.Minimum = 3
                NumericUpDown3.Maximum = 75
                NumericUpDown4.Maximum = 75
                NumericUpDown4.Minimum = 3
                NumericUpDown5.Minimum = 3
                NumericUpDown5.Maximum = 75
                NumericUpDown6.Minimum = 3
                NumericUpDown6.Maximum = 75
                NumericUpDown7.Minimum = 4
                NumericUpDown7.Maximum = 915
                NumericUpDown9.Minimum = 30
                NumericUpDown9.Maximum = 350
                NumericUpDown9.Increment = 10
                NumericUpDown10.Minimum = 3
                NumericUpDown10.Maximum = 150


            End If

            showCaseHist = False

            If squarepilla Then
                RadioButton1.Checked = True
                RadioButton2.Checked = False
                NumericUpDown3.Enabled = False
            Else
                RadioButton1.Checked = False
                RadioButton2.Checked = True
                NumericUpDown3.Enabled = True
            End If
            ' loadOK marks a completed load, and CheckBox2_CheckedChanged recalculates only while it
            ' is set. Earlier simulation results no longer match these inputs.
            loadOK = True
            gotsimresults = False


            Exit Sub
' Falls back to SpillarDefault.ini in the startup folder, once. Resume runs the failing statement
' again, now with the default values.
err:

            ' loadfile is left pointing at the defaults file, so it becomes the file loaded and
            ' saved from then on.
            loadfile = Application.StartupPath & "\SpillarDefault.ini"
            If (System.IO.File.Exists(loadfile)) And Not trieddefaults Then
                trieddefaults = True
                GetData(loadfile)
                MsgBox("Problems loading last data file - trying to load default values")
                loadOK = False
                Resume
            End If

            ' Reached when the defaults file is absent or its values fail too. The controls keep
            ' whatever was assigned before the error.
            MsgBox("Errors getting data - out of range and defaults file not found ")
            loadOK = False

        End If

    End Sub


    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' WriteData saves the current inputs to the chosen file. loadfile is updated, so a later
        ' LoadPillarDesign reads this file.
        SaveFileDialog1.Filter = "S-Pillar files (*.spd)|*.spd|All files (*.*)|*.*"
        SaveFileDialog1.InitialDirectory = MyDocsPath()


        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            loadfile = SaveFileDialog1.FileName
            WriteData(loadfile)
        End If
    End Sub

    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        Dim PrintDialog As New PrintDialog

        ' A cancelled InputBox returns an empty string, and textresults then leaves out the
        ' heading line.
        printheading = InputBox("Please input the description for the S-Pillar summary", "Print title")
        ' Rebuilds strArray first, so the printout matches the current inputs and results.
        textresults()


        PrintDialog.Document = PreparePrintDocument()
        PrintDialog.UseEXDialog = True
        If PrintDialog.ShowDialog() = DialogResult.OK Then
            PrintDialog.Document.Print()
        End If
        ' The dialog is a local one, created and disposed on each print.
        PrintDialog.Dispose()


    End Sub

    Private Sub MenuItem5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click

        SaveFileDialog1.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        SaveFileDialog1.InitialDirectory = MyDocsPath()


        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Writes the lines last built by textresults without rebuilding them, and overwrites
            ' any existing file.
            System.IO.File.WriteAllLines(SaveFileDialog1.FileName, strArray)

        End If
    End Sub

    Private Sub MenuItem19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem19.Click
        ' Opens the help file named by spath at its search page with no keyword, with HelpForm as
        ' the parent window.
        Help.ShowHelp(HelpForm, spath, HelpNavigator.Find, "")


    End Sub

    Private Sub MenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem20.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TableOfContents)

    End Sub


    ''' <summary>
    ''' Resets every design field to built-in values in feet, shows them and, unlike
    ''' LoadPillarDesign, recalculates with updatepillar. Its own error paths fall back to the
    ''' defaults file in the same way.
    ''' </summary>
    Private Sub LoadDefaultData()
        Dim trieddefaults As Boolean = False

        ' No recalculation runs until every input holds its default value, and the pending
        ' unreadable file is dealt with.
        loadOK = False
        ' Clearing versioncheck makes a later LoadPillarDesign read the file instead of coming
        ' back here.
        versioncheck = 0
        units = "Feet"
        unitlabels()

        ' Values are in metres and MPa. For example, 27.432 m × 3.2808 ≈ 90 ft, 8.5345 m ≈ 28 ft,
        ' and 91.441 m ≈ 300 ft of cover.
        Headingcent = 27.432333577176298
        roomw = 13.716166788588149
        Xcutcent = 27.432333577176298
        xcutw = 13.716166788588149
        pheight = 8.53450377956596
        benchheight = 18.2882223847842
        cover = 91.44111192392099
        LJspacing = 10.66812972445745
        ljdip = 1.3962634015954636
        ucs = 44.13793103448276
        showCaseHist = False
        gotLJoint = False

        gotbench = False
        squarepilla = True
        ' showabout makes Form2_Shown open RestrictionsForm.
        showabout = True

        ' units was set to "Feet" above, so the feet ranges are applied here, before the values
        ' are assigned.
        If units = "Feet" Then
            MenuItem23.Checked = False

            MenuItem24.Checked = True
            NumericUpDown1.Minimum = 5

            NumericUpDown1.Maximum = 200
            NumericUpDown2.Minimum = 5
            NumericUpDown2.Maximum = 200

            NumericUpDown3.Maximum = 200
            NumericUpDown3.Minimum = 5

            NumericUpDown4.Minimum = 5
            NumericUpDown4.Maximum = 200
            NumericUpDown5.Minimum = 5
            NumericUpDown5.Maximum = 200
            NumericUpDown6.Minimum = 5
            NumericUpDown6.Maximum = 200

            NumericUpDown7.Minimum = 50
            NumericUpDown7.Maximum = 3000
            NumericUpDown9.Minimum = 1000
            NumericUpDown9.Maximum = 50000
            NumericUpDown9.Increment = 1000

            NumericUpDown10.Minimum = 5
            NumericUpDown10.Maximum = 500
        Else

            MenuItem23.Checked = True
            MenuItem24.Checked = False

            NumericUpDown1.Minimum = 3
            NumericUpDown1.Maximum = 75
            NumericUpDown2.Maximum = 75
            NumericUpDown2.Minimum = 3
            NumericUpDown3.Minimum = 3
            NumericUpDown3.Maximum = 75
            NumericUpDown4.Maximum = 75
            NumericUpDown4.Minimum = 3
            NumericUpDown5.Minimum = 3
            NumericUpDown5.Maximum = 75
            NumericUpDown6.Minimum = 3
            NumericUpDown6.Maximum = 75
            NumericUpDown7.Minimum = 4
            NumericUpDown7.Maximum = 915
            NumericUpDown9.Minimum = 30
            NumericUpDown9.Maximum = 350
            NumericUpDown9.Increment = 10
            NumericUpDown10.Minimum = 3
            NumericUpDown10.Maximum = 150


        End If


        If units = "Feet" Then
            ftfac = 3.2808
            NumericUpDown9.Value = ucs * 145
        Else
            ftfac = 1
            NumericUpDown9.Value = ucs
        End If


        ' Range errors in these assignments go to L_error.
        On Error GoTo L_error
        NumericUpDown1.Value = Headingcent * ftfac
        NumericUpDown2.Value = roomw * ftfac
        NumericUpDown3.Value = Xcutcent * ftfac
        NumericUpDown4.Value = xcutw * ftfac
        NumericUpDown5.Value = pheight * ftfac
        NumericUpDown6.Value = benchheight * ftfac
        NumericUpDown7.Value = cover * ftfac

        NumericUpDown10.Value = LJspacing * ftfac
        NumericUpDown11.Value = ljdip * 180 / Math.PI

        If gotLJoint Then
            NumericUpDown10.Enabled = True
            NumericUpDown11.Enabled = True
            CheckBox2.Checked = True
        Else
            NumericUpDown10.Enabled = False
            NumericUpDown11.Enabled = False
            CheckBox2.Checked = False
        End If


        If gotbench Then
            NumericUpDown6.Enabled = True
            CheckBox1.Checked = True
        Else
            NumericUpDown6.Enabled = False
            CheckBox1.Checked = False
        End If

        showCaseHist = False

        ' From here on, including inside updatepillar, an error is only reported and the method
        ' exits.
        On Error GoTo err


        If squarepilla Then
            RadioButton1.Checked = True
            RadioButton2.Checked = False
            NumericUpDown3.Enabled = False
        Else
            RadioButton1.Checked = False
            RadioButton2.Checked = True

            NumericUpDown3.Enabled = True
        End If
        loadOK = True
        gotsimresults = False
        updatepillar()


        Exit Sub

err:
        ' loadOK is still False if the error came before it was set below, so later checkbox
        ' changes do not recalculate.
        MsgBox("form2 load error")
        Exit Sub

' GetData reloads the defaults file, once, then Resume retries the assignment that failed.
L_error:
        loadfile = Application.StartupPath & "\SpillarDefault.ini"
        If (System.IO.File.Exists(loadfile)) And Not trieddefaults Then
            trieddefaults = True
            GetData(loadfile)
            MsgBox("Problems loading last data file - trying to load default values")
            loadOK = False
            Resume
        End If

        MsgBox("Errors getting data - out of range and defaults file not found ")
        loadOK = False
        Exit Sub
    End Sub

    ''' <summary>
    ''' Shows the units of the design beside the inputs, as Form2_Load does.
    ''' </summary>
    Private Sub unitlabels()
        For Each l As Label In New Label() {Label26, Label27, Label28, Label29, Label30, Label32, Label33, Label34, Label35, Label36}
            l.Text = IIf(units = "Feet", "(ft)", "(m)")
        Next
        ' Strength uses its own unit label, psi for feet and MPa otherwise, matching the factor of
        ' 145 used for ucs.
        Label31.Text = IIf(units = "Feet", "(psi)", "(MPa)")
    End Sub

    Private Sub TabPage3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage3.Click

    End Sub


    ''' <summary>
    ''' Switches the joint inputs on or off to match CheckBox2 and invalidates earlier results.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Results are cleared on every toggle, including toggles caused by loading.
        gotsimresults = False
        If CheckBox2.Checked Then

            gotLJoint = True

            NumericUpDown10.Enabled = True
            NumericUpDown11.Enabled = True
            Label10.Enabled = True
            Label11.Enabled = True
            Label15.Enabled = True

            Label36.Enabled = True
            Label41.Enabled = True


            ' Recalculates only once a load has finished.
            If loadOK Then updatepillar()

        Else

            gotLJoint = False

            Label10.Enabled = False
            Label11.Enabled = False
            Label15.Enabled = False
            Label36.Enabled = False
            Label41.Enabled = False
            NumericUpDown10.Enabled = False
            NumericUpDown11.Enabled = False

            If loadOK Then updatepillar()


        End If
    End Sub

    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        RestrictionsForm.Show()

    End Sub

    Private Sub Form2_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' RestrictionsForm's checkbox is set to the opposite of showabout, and the form is shown
        ' only when showabout is set.
        If showabout Then
            RestrictionsForm.CheckBox1.Checked = False
            RestrictionsForm.Show()
        Else
            RestrictionsForm.CheckBox1.Checked = True
        End If
        ' The change count starts at zero when the form first appears. Shown is raised only on the
        ' first display.
        savechangescount = 0

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Moves to the second page of TabControl2; Button2 returns to the first.
        TabControl2.SelectedTab = TabControl2.TabPages(1)

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        TabControl2.SelectedTab = TabControl2.TabPages(0)

    End Sub


    Private Sub Label25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label25.Click

    End Sub

    ''' <summary>
    ''' Fills the Summary tab and strArray, which Export writes and Print prints, with the heading,
    ''' the inputs, the results, the warnings and the recommendations in the displayed units.
    ''' </summary>
    Private Sub textresults()
        Dim lines As New List(Of String)
        ' The unit texts come from the labels set by unitlabels, so "(ft)" or "(m)" and "(psi)" or
        ' "(MPa)" appear in the summary.
        Dim u As String = Label26.Text
        Dim s As String = Label31.Text
        ' Strength fields are held in MPa, so feet output multiplies by 145; for example, ucs
        ' 44.138 prints as "6400 (psi)".
        Dim sfac As Double = IIf(units = "Feet", 145, 1)

        ' An empty or unset heading adds no line.
        If printheading <> "" Then lines.Add(printheading)
        lines.Add("Units: " & IIf(units = "Feet", MenuItem24.Text, MenuItem23.Text))
        lines.Add("")
        lines.Add("INPUT")
        lines.Add("Pillar shape: " & IIf(squarepilla, "Square", "Rectangular"))
        lines.Add("Heading centers: " & Format(Headingcent * ftfac, "0.0") & " " & u)
        lines.Add("Heading width: " & Format(roomw * ftfac, "0.0") & " " & u)
        lines.Add("Crosscut centers: " & Format(Xcutcent * ftfac, "0.0") & " " & u)
        lines.Add("Crosscut width: " & Format(xcutw * ftfac, "0.0") & " " & u)
        ' Pillar size, FOS, W:H and extraction are copied from labels as already displayed. They
        ' reflect the last calculation, not these fields.
        lines.Add("Pillar width: " & Label22.Text & " " & u)
        lines.Add("Pillar length: " & Label8.Text & " " & u)
        lines.Add("Development height: " & Format(pheight * ftfac, "0.0") & " " & u)
        ' Bench height appears only for benched designs, and the joint lines only when a large
        ' discontinuity is set.
        If gotbench Then lines.Add("Bench height: " & Format(benchheight * ftfac, "0.0") & " " & u)
        lines.Add("Cover depth: " & Format(cover * ftfac, "0.0") & " " & u)
        lines.Add("Uniaxial compressive strength: " & Format(ucs * sfac, "0") & " " & s)
        If gotLJoint Then
            lines.Add("Large discontinuity spacing: " & Format(LJspacing * ftfac, "0.0") & " " & u)
            lines.Add("Large discontinuity dip: " & Format(ljdip * 180 / Math.PI, "0") & " degrees")
        End If
        lines.Add("")
        lines.Add("RESULTS")
        lines.Add("Development pillar strength: " & Format(pstrength * sfac, "0.0") & " " & s)
        lines.Add("Development pillar stress: " & Format(pstress * sfac, "0.0") & " " & s)
        lines.Add("Development FOS: " & Label23.Text)
        lines.Add("Development W:H: " & Label37.Text)
        If gotbench Then
            lines.Add("Benched pillar strength: " & Format(pstrengthbench * sfac, "0.0") & " " & s)
            lines.Add("Benched pillar stress: " & Format(pstressbench * sfac, "0.0") & " " & s)
            lines.Add("Benched FOS: " & Label39.Text)
            lines.Add("Benched W:H: " & Label40.Text)
        End If
        lines.Add("Extraction: " & Label38.Text & " %")
        lines.Add("")
        lines.Add("WARNINGS")
        ' Warnings and recommendations are copied line by line from the rich labels.
        lines.AddRange(RichLabel37.Lines)
        lines.Add("")
        lines.Add("RECOMMENDATIONS")
        lines.AddRange(RichLabel40.Lines)

        ' strArray is shared with the export and print menus. RichLabel22 shows the same lines on
        ' the Summary tab.
        strArray = lines.ToArray()
        RichLabel22.Lines = strArray
    End Sub

End Class
