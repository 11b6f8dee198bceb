' Menu, checkbox and printing handlers for the main design form: they open help topics, switch the
' input units, load, save and reset the design, print the results text and close the window. The
' unit handlers rewrite every dimension control through updatedimensionsft or updatedimensionsm,
' then call updatepillar so the drawing follows the new values. The load, save and
' restore-defaults handlers share two pieces of state: loadfile, the path of the current design,
' and savechangescount, where zero means there are no unsaved edits and any other value makes load
' and restore ask about saving first. Closing the form by any route writes the current design to a
' fixed file in the documents folder.
Imports System.Drawing.Printing
Partial Public Class Form2
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Path of the design file currently open. VB compares Nothing as equal to an empty string, so
    ''' the loadfile = "" tests treat the never-assigned field and a cleared one alike, and both
    ''' make Save show a file dialog.
    ''' </summary>
    Dim loadfile As String

    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents PrintDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Results As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The text of this box is what Print_PrintPage draws onto the printed page.
    ''' </summary>
    Friend WithEvents RichLabel22 As System.Windows.Forms.RichTextBox

    ''' <summary>
    ''' Each help handler passes its topic ID as a string to Help.ShowHelp with
    ''' HelpNavigator.TopicId, with HelpForm as the parent control and spath as the help file.
    ''' Several menu items share one ID, so changing a topic means finding every handler that passes
    ''' it.
    ''' </summary>
    Private Sub MoreHelpToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreHelpToolStripMenuItem2.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "204")
    End Sub

    Private Sub MoreHelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreHelpToolStripMenuItem1.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "203")
    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "207")
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "201")
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "201")
    End Sub

    Private Sub ToolStripMenuItem16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem16.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "201")
    End Sub

    Private Sub ToolStripMenuItem20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem20.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "206")
    End Sub

    Private Sub ToolStripMenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem24.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "402")
    End Sub

    Private Sub ToolStripMenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem26.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "401")
    End Sub

    Private Sub ToolStripMenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem28.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "403")
    End Sub

    Private Sub ToolStripMenuItem30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem30.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "301")
    End Sub

    Private Sub ToolStripMenuItem32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem32.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "302")
    End Sub

    Private Sub ToolStripMenuItem33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem33.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "501")
    End Sub

    ''' <summary>
    ''' The Checked guard makes choosing the current unit a no-op. Without it a second click would
    ''' divide again: 10 ft becomes 3.048 m, and then wrongly 0.929.
    ''' </summary>
    Private Sub MenuItem23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem23.Click
        'Menu handler for changing units to meters
        If MenuItem23.Checked = False Then
            ' changeunits is True only while the controls are being rewritten, and it is cleared
            ' again before updatepillar runs.
            changeunits = True
            units = "Meters"
            updatedimensionsm()
            MenuItem23.Checked = True
            MenuItem24.Checked = False
            changeunits = False
            ' The pillar is updated only after both check marks are set and the flag is cleared,
            ' so it sees the controls already in meters.
            updatepillar()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the meters handler: the Checked guard stops the same values being multiplied by
    ''' 3.2808 a second time when feet are already chosen.
    ''' </summary>
    Private Sub MenuItem24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem24.Click
        'menu handler for changing units to feet
        If MenuItem24.Checked = False Then
            changeunits = True
            units = "Feet"
            updatedimensionsft()
            MenuItem23.Checked = False
            MenuItem24.Checked = True
            changeunits = False
            updatepillar()
        End If
    End Sub

    ''' <summary>
    ''' Both branches set the showCaseHist flag and the legend's visibility together, then call
    ''' Refresh so PictureBox2 repaints at once with the new setting.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            'Allows case history plot to be displayed
            showCaseHist = True
            'Displays legend
            PictureBoxLegendStable.Visible = True
            'Redraws image
            PictureBox2.Refresh()
        Else
            'Hides case history plot
            showCaseHist = False
            'Hides legend
            PictureBoxLegendStable.Visible = False
            'Redraws image
            PictureBox2.Refresh()
        End If
    End Sub

    Private Sub MenuItem26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem26.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "101")
    End Sub

    ''' <summary>
    ''' Shows the About form without blocking, so the main form can still be used while it is open.
    ''' </summary>
    Private Sub MenuItem28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem28.Click
        About.Show()
    End Sub

    Private Sub MenuItem29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem29.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "7")
    End Sub

    Private Sub DescriptionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DescriptionToolStripMenuItem.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "201")
    End Sub


    Private Sub ToolStripMenuItem18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem18.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "202")
    End Sub

    Private Sub ToolStripMenuItem22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem22.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "209")
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "205")
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "201")
    End Sub

    Private Sub ToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem13.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "206")
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "205")
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "201")
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "401")
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "301")
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.TopicId, "4")
    End Sub


    ''' <summary>
    ''' Builds a new PrintDocument on each call. The value goes back through the function name, and
    ''' each document gets its own PrintPage handler.
    ''' </summary>
    Private Function PreparePrintDocument() As PrintDocument
        PreparePrintDocument = New PrintDocument()

        PreparePrintDocument.DocumentName = "S-Pillar Results"

        ' Without this handler the document would print no content, because Print_PrintPage is
        ' where the page is drawn.
        AddHandler PreparePrintDocument.PrintPage, AddressOf Print_PrintPage
    End Function

    ''' <summary>
    ''' Draws the whole RichLabel22 text as plain text in its font and black, starting at (50, 50)
    ''' from the page's top-left. Because the text is drawn from a point and not into a rectangle,
    ''' long lines are not wrapped, and text past the bottom edge does not go onto a second page.
    ''' </summary>
    Private Sub Print_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        ' Print the results text.
        Dim strPrint As String = RichLabel22.Text


        e.Graphics.DrawString(strPrint, RichLabel22.Font, Brushes.Black, 50, 50)
        ' Don't request more pages, if any, as this document 
        ' consists only of a single page. 
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Close raises FormClosing, so leaving through this menu item also writes the last-session
    ''' file.
    ''' </summary>
    Private Sub MenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem15.Click
        'Menu handler for exit
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the design on screen as the last session, which the next start restores.
    ''' </summary>
    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Runs on every close, without checking savechangescount. The file name is joined straight
        ' onto MyDocsPath(), so that path has to end with a directory separator.
        WriteData(MyDocsPath() & "SPillarLast.ini")
    End Sub

    ''' <summary>
    ''' With no unsaved edits, the handler goes straight to the file dialog and loads the design.
    ''' Otherwise it asks Yes/No/Cancel: Yes only saves and then ends without loading anything, No
    ''' opens the dialog and loads, and Cancel leaves everything as it is.
    ''' </summary>
    Private Sub MenuItem12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem12.Click
        'menu handler for load
        If savechangescount = 0 Then
            'Open file selection dialog, with .spd files filters, on the MyDocuments path
            OpenFileDialog1.Filter = "S-Pillar files (*.spd)|*.spd|All files (*.*)|*.*"
            ' Every file dialog in these handlers opens in the documents folder and lists .spd
            ' files first, with an all-files option.
            OpenFileDialog1.InitialDirectory = MyDocsPath()
            If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                loadfile = OpenFileDialog1.FileName
                ' The title changes only when a file is picked. LoadPillarDesign still runs if the
                ' dialog is cancelled, using whatever loadfile already held.
                Me.Text = "S-Pillar - " & loadfile
            End If
            'Load data from spd file
            LoadPillarDesign()
            '...and again (Known Issue: load .spd data multiple times, pillar height drawing's scale changes when not zoomed at 100%, 
            '                   in MenuItem12_Click subroutine (where load button data loads), reload button data multiple times. 
            '                   When load performed once, pillar's scale/dimensions does not change if zoom is not at 100%)
            LoadPillarDesign()
            LoadPillarDesign()
            LoadPillarDesign()
            LoadPillarDesign()
            LoadPillarDesign()
            LoadPillarDesign()
            LoadPillarDesign()
            LoadPillarDesign()
            LoadPillarDesign()
            LoadPillarDesign()
            LoadPillarDesign()
            LoadPillarDesign()
            LoadPillarDesign()
            LoadPillarDesign()
            'Update dimension controls to reflect loaded data
            updatepillar()
            ' The design now matches the file, so the counter goes back to zero and the next load
            ' or restore will not ask about saving.
            savechangescount = 0
        Else
            'Check if changes should be saved
            Select Case MsgBox("Would you like to save changes?", MsgBoxStyle.YesNoCancel, "Save changes")
                ' Saving goes through the same steps as the Save menu item. If the save dialog is
                ' cancelled, nothing is written and loadfile stays empty.
                Case MsgBoxResult.Yes
                    If loadfile = "" Then
                        'of there is no file name, open save file dialog with .spd filter, in MyDocuments directory
                        SaveFileDialog1.Filter = "S-Pillar files (*.spd)|*.spd|All files (*.*)|*.*"
                        SaveFileDialog1.InitialDirectory = MyDocsPath()
                        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                            loadfile = SaveFileDialog1.FileName
                            WriteData(loadfile)
                        End If
                    Else
                        WriteData(loadfile)
                    End If
                ' Choosing No discards the unsaved edits once a file is picked, and goes through the
                ' same load steps as the branch with no changes.
                Case MsgBoxResult.No
                    'Open file selection dialog, with .spd files filters, on the MyDocuments path
                    OpenFileDialog1.Filter = "S-Pillar files (*.spd)|*.spd|All files (*.*)|*.*"
                    OpenFileDialog1.InitialDirectory = MyDocsPath()
                    ' Unlike the branch with no edits, cancelling the dialog here leaves before
                    ' anything is loaded, so the edited design and its title stay as they were.
                    If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        loadfile = OpenFileDialog1.FileName
                    Else
                        Exit Sub
                    End If
                    'Load data from spd file
                    LoadPillarDesign()
                    '...and again (Known issue: Data loaded multiple times, pillar's height / dimensions change when not zoomed at 100%)
                    LoadPillarDesign()
                    LoadPillarDesign()
                    LoadPillarDesign()
                    LoadPillarDesign()
                    LoadPillarDesign()
                    LoadPillarDesign()
                    LoadPillarDesign()
                    LoadPillarDesign()
                    LoadPillarDesign()
                    LoadPillarDesign()
                    LoadPillarDesign()
                    LoadPillarDesign()
                    LoadPillarDesign()
                    LoadPillarDesign()
                    'Update dimension controls to reflect loaded data
                    updatepillar()
                    ' Here the title is set after the load, whereas the branch with no edits sets
                    ' it straight after the file is picked.
                    Me.Text = "S-Pillar - " & loadfile
                    savechangescount = 0
                ' Cancel keeps the current design, the file name and the change counter unchanged.
                Case MsgBoxResult.Cancel
                    'Do nothing
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Writes to the current file if there is one. Otherwise it asks for a name first and keeps it
    ''' in loadfile, so later saves go to the same file without asking. If that dialog is cancelled,
    ''' nothing is written.
    ''' </summary>
    Private Sub MenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem8.Click
        'menu handler to save design file
        If loadfile = "" Then
            SaveFileDialog1.Filter = "S-Pillar files (*.spd)|*.spd|All files (*.*)|*.*"
            SaveFileDialog1.InitialDirectory = MyDocsPath()
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                loadfile = SaveFileDialog1.FileName
                WriteData(loadfile)
            End If
        Else
            WriteData(loadfile)
        End If
    End Sub

    ''' <summary>
    ''' Opens the help file at its index instead of at a topic ID.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Help.ShowHelp(HelpForm, spath, HelpNavigator.Index)
    End Sub

    ''' <summary>
    ''' Converts every input from metric to imperial in place: lengths are multiplied by 3.2808 ft
    ''' per m and strength by 145 psi per MPa. It then changes the unit labels and sets the feet
    ''' ranges. All converted values are read before any control is written, so no conversion uses
    ''' an already-converted value.
    ''' </summary>
    Private Sub updatedimensionsft()
        Dim headingcenters, headingwidth, xcutcenters, xcutwidth, devheight, benchedheight, jointspacing, coverdepth, strength As Decimal
        'recalculate dimensions
        headingcenters = NumericUpDown1.Value * 3.2808
        ' The values are read while the controls still hold the metric bounds; nothing has been
        ' assigned yet.
        headingwidth = NumericUpDown2.Value * 3.2808
        xcutcenters = NumericUpDown3.Value * 3.2808
        xcutwidth = NumericUpDown4.Value * 3.2808
        devheight = NumericUpDown5.Value * 3.2808
        benchedheight = NumericUpDown6.Value * 3.2808
        coverdepth = NumericUpDown7.Value * 3.2808
        ' The strength is shown in psi and MPa, so it uses 145 per MPa rather than the length
        ' factor. For example, 30 MPa becomes 4350 psi, and 350 MPa becomes 50750 psi,
        ' which is capped at 50000.
        strength = NumericUpDown9.Value * 145.0
        jointspacing = NumericUpDown10.Value * 3.2808
        'update labels
        Label26.Text = "(ft)"
        Label27.Text = "(ft)"
        Label28.Text = "(ft)"
        Label29.Text = "(ft)"
        Label30.Text = "(ft)"
        Label31.Text = "(psi)"
        Label32.Text = "(ft)"
        Label33.Text = "(ft)"
        Label34.Text = "(ft)"
        Label35.Text = "(ft)"
        Label36.Text = "(ft)"
        ' Setting Value outside Minimum..Maximum throws, so each control's bounds are first
        ' widened to 0..100000000. For example, 60 m of heading width becomes 196.85 ft, which the
        ' old 75 m maximum would reject. Values above 200 ft are capped here, and the final bounds
        ' further down set the small ones.
        If headingwidth > 200 Then
            NumericUpDown2.Minimum = 0
            NumericUpDown2.Maximum = 100000000
            NumericUpDown2.Value = 200
        Else
            NumericUpDown2.Minimum = 0
            NumericUpDown2.Maximum = 100000000
            NumericUpDown2.Value = headingwidth
        End If
        If headingcenters > 200 Then
            NumericUpDown1.Minimum = 0
            NumericUpDown1.Maximum = 100000000
            NumericUpDown1.Value = 200
        Else
            NumericUpDown1.Minimum = 0
            NumericUpDown1.Maximum = 100000000
            NumericUpDown1.Value = headingcenters
        End If
        If xcutcenters > 200 Then
            NumericUpDown3.Minimum = 0
            NumericUpDown3.Maximum = 100000000
            NumericUpDown3.Value = 200
        Else
            NumericUpDown3.Minimum = 0
            NumericUpDown3.Maximum = 100000000
            NumericUpDown3.Value = xcutcenters
        End If
        If xcutwidth > 200 Then
            NumericUpDown4.Minimum = 0
            NumericUpDown4.Maximum = 100000000
            NumericUpDown4.Value = 200
        Else
            NumericUpDown4.Minimum = 0
            NumericUpDown4.Maximum = 100000000
            NumericUpDown4.Value = xcutwidth
        End If
        If devheight > 200 Then
            NumericUpDown5.Minimum = 0
            NumericUpDown5.Maximum = 100000000
            NumericUpDown5.Value = 200
        Else
            NumericUpDown5.Minimum = 0
            NumericUpDown5.Maximum = 100000000
            NumericUpDown5.Value = devheight
        End If
        If benchedheight > 200 Then
            NumericUpDown6.Minimum = 0
            NumericUpDown6.Maximum = 100000000
            NumericUpDown6.Value = 200
        Else
            NumericUpDown6.Minimum = 0
            NumericUpDown6.Maximum = 100000000
            NumericUpDown6.Value = benchedheight
        End If
        ' Cover depth has its own scale. The 915 m maximum converts to 3001.9 ft, which is
        ' capped at 3000, and values below the 50 ft minimum are raised to it by the bounds set
        ' further down.
        If coverdepth > 3000 Then
            NumericUpDown7.Minimum = 0
            NumericUpDown7.Maximum = 100000000
            NumericUpDown7.Value = 3000
        Else
            NumericUpDown7.Minimum = 0
            NumericUpDown7.Maximum = 100000000
            NumericUpDown7.Value = coverdepth
        End If
        ' A strength just above the metric minimum, such as 35 MPa, gives 5075 psi and is kept.
        ' Only values above 50000 psi, such as 350 MPa giving 50750, are capped.
        If strength > 50000 Then
            NumericUpDown9.Minimum = 0
            NumericUpDown9.Maximum = 100000000
            NumericUpDown9.Value = 50000
        Else
            NumericUpDown9.Minimum = 0
            NumericUpDown9.Maximum = 100000000
            NumericUpDown9.Value = strength
        End If
        ' Joint spacing allows up to 500 ft, not 200. The metric maximum of 150 m gives 492.12 ft,
        ' which passes through unchanged.
        If jointspacing > 500 Then
            NumericUpDown10.Minimum = 0
            NumericUpDown10.Maximum = 100000000
            NumericUpDown10.Value = 500
        Else
            NumericUpDown10.Minimum = 0
            NumericUpDown10.Maximum = 100000000
            NumericUpDown10.Value = jointspacing
        End If
        ' Narrowing the bounds now clamps any value still outside them. Setting Minimum raises a
        ' smaller Value to it and setting Maximum lowers a larger one, so for example a length
        ' below 5 ft comes out as 5.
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
        ' The strength step is 1000 psi in feet mode, against 10 MPa in meter mode.
        NumericUpDown9.Minimum = 1000
        NumericUpDown9.Maximum = 50000
        NumericUpDown9.Increment = 1000
        NumericUpDown10.Minimum = 5
        NumericUpDown10.Maximum = 500
    End Sub

    ''' <summary>
    ''' Reverse of updatedimensionsft: lengths are divided by 3.2808 and strength by 145. Here the
    ''' code applies lower floors by hand, and the upper limits come from the final Maximum
    ''' settings. For example, 5 ft becomes 1.524 m and is raised to 3, while 200 ft becomes 60.96
    ''' m, which is under 75 and so kept.
    ''' </summary>
    Private Sub updatedimensionsm()
        Dim headingcenters, headingwidth, xcutcenters, xcutwidth, devheight, benchedheight, jointspacing, coverdepth, strength As Decimal
        'recalculate dimensions
        headingcenters = NumericUpDown1.Value / 3.2808
        headingwidth = NumericUpDown2.Value / 3.2808
        xcutcenters = NumericUpDown3.Value / 3.2808
        xcutwidth = NumericUpDown4.Value / 3.2808
        devheight = NumericUpDown5.Value / 3.2808
        benchedheight = NumericUpDown6.Value / 3.2808
        coverdepth = NumericUpDown7.Value / 3.2808
        ' The conversion round-trips: 30 MPa becomes 4350 psi in feet mode and returns to 30 MPa
        ' here. The feet minimum of 1000 psi gives about 6.9 MPa, which is raised to 30.
        strength = NumericUpDown9.Value / 145.0
        jointspacing = NumericUpDown10.Value / 3.2808
        'update labels
        Label26.Text = "(m)"
        Label27.Text = "(m)"
        Label28.Text = "(m)"
        Label29.Text = "(m)"
        Label30.Text = "(m)"
        Label31.Text = "(MPa)"
        Label32.Text = "(m)"
        Label33.Text = "(m)"
        Label34.Text = "(m)"
        Label35.Text = "(m)"
        Label36.Text = "(m)"
        ' The same widening as in the feet conversion. The metric results are at most about 61 m
        ' for the 200 ft lengths, but Value must still fall inside the bounds the controls hold at
        ' the moment of assignment.
        If headingwidth < 3 Then
            NumericUpDown2.Minimum = 0
            NumericUpDown2.Maximum = 100000000
            NumericUpDown2.Value = 3
        Else
            NumericUpDown2.Minimum = 0
            NumericUpDown2.Maximum = 100000000
            NumericUpDown2.Value = headingwidth
        End If
        If headingcenters < 3 Then
            NumericUpDown1.Minimum = 0
            NumericUpDown1.Maximum = 100000000
            NumericUpDown1.Value = 3
        Else
            NumericUpDown1.Minimum = 0
            NumericUpDown1.Maximum = 100000000
            NumericUpDown1.Value = headingcenters
        End If
        If xcutcenters < 3 Then
            NumericUpDown3.Minimum = 0
            NumericUpDown3.Maximum = 100000000
            NumericUpDown3.Value = 3
        Else
            NumericUpDown3.Minimum = 0
            NumericUpDown3.Maximum = 100000000
            NumericUpDown3.Value = xcutcenters
        End If
        If xcutwidth < 3 Then
            NumericUpDown4.Minimum = 0
            NumericUpDown4.Maximum = 100000000
            NumericUpDown4.Value = 3
        Else
            NumericUpDown4.Minimum = 0
            NumericUpDown4.Maximum = 100000000
            NumericUpDown4.Value = xcutwidth
        End If
        If devheight < 3 Then
            NumericUpDown5.Minimum = 0
            NumericUpDown5.Maximum = 100000000
            NumericUpDown5.Value = 3
        Else
            NumericUpDown5.Minimum = 0
            NumericUpDown5.Maximum = 100000000
            NumericUpDown5.Value = devheight
        End If
        If benchedheight < 3 Then
            NumericUpDown6.Minimum = 0
            NumericUpDown6.Maximum = 100000000
            NumericUpDown6.Value = 3
        Else
            NumericUpDown6.Minimum = 0
            NumericUpDown6.Maximum = 100000000
            NumericUpDown6.Value = benchedheight
        End If
        ' Cover depth uses a minimum of 4 instead of 3. The 50 ft minimum becomes 15.24 m,
        ' and 3000 ft becomes 914.4 m, which fits under the 915 maximum.
        If coverdepth < 4 Then
            NumericUpDown7.Minimum = 0
            NumericUpDown7.Maximum = 100000000
            NumericUpDown7.Value = 4
        Else
            NumericUpDown7.Minimum = 0
            NumericUpDown7.Maximum = 100000000
            NumericUpDown7.Value = coverdepth
        End If
        ' The feet maximum of 50000 psi becomes about 344.8 MPa, which is below the 350 maximum
        ' set at the end and so is kept.
        If strength < 30 Then
            NumericUpDown9.Minimum = 0
            NumericUpDown9.Maximum = 100000000
            NumericUpDown9.Value = 30
        Else
            NumericUpDown9.Minimum = 0
            NumericUpDown9.Maximum = 100000000
            NumericUpDown9.Value = strength
        End If
        ' The joint spacing maximum of 500 ft becomes 152.4 m, which the Maximum of 150 set at the
        ' end lowers to 150.
        If jointspacing < 3 Then
            NumericUpDown10.Minimum = 0
            NumericUpDown10.Maximum = 100000000
            NumericUpDown10.Value = 3
        Else
            NumericUpDown10.Minimum = 0
            NumericUpDown10.Maximum = 100000000
            NumericUpDown10.Value = jointspacing
        End If
        ' The final metric ranges: lengths from 3 to 75 m, cover depth from 4 to 915 m, strength
        ' from 30 to 350 MPa and joint spacing from 3 to 150 m. Each assignment clamps the current
        ' Value into the new range.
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
    End Sub


    ''' <summary>
    ''' Works like the load handler. With no unsaved edits, the defaults are restored at once.
    ''' Otherwise Yes only saves and does not restore, No discards the edits and restores, and
    ''' Cancel does nothing.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        'menu handler for restore defaults
        If savechangescount = 0 Then
            'no changes made, just load default values
            LoadDefaultData()
            '...and again
            LoadDefaultData()
            LoadDefaultData()
            LoadDefaultData()
            LoadDefaultData()
            LoadDefaultData()
            LoadDefaultData()
            LoadDefaultData()
            LoadDefaultData()
            LoadDefaultData()
            LoadDefaultData()
            LoadDefaultData()
            LoadDefaultData()
            LoadDefaultData()
            LoadDefaultData()
            LoadDefaultData()
            LoadDefaultData()
            ' After defaults are restored, the title shows Untitled, the change counter is zero and
            ' loadfile is cleared, so that Save asks for a new name.
            Me.Text = "S-Pillar - Untitled"
            loadfile = ""
            savechangescount = 0
        Else
            'changes made, check for save
            Select Case MsgBox("Would you like to save changes?", MsgBoxStyle.YesNoCancel, "Save changes")
                ' After saving here the defaults are not loaded, and loadfile now names the file
                ' that was saved.
                Case MsgBoxResult.Yes
                    If loadfile = "" Then
                        'of there is no file name, open save file dialog with .spd filter, in MyDocuments directory
                        SaveFileDialog1.Filter = "S-Pillar files (*.spd)|*.spd|All files (*.*)|*.*"
                        SaveFileDialog1.InitialDirectory = MyDocsPath()
                        'Save changes
                        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                            loadfile = SaveFileDialog1.FileName
                            WriteData(loadfile)
                        End If
                    Else
                        'If there is a file name, save changes to it
                        WriteData(loadfile)
                    End If
                ' Same steps as the branch with no unsaved edits. The title, loadfile and the
                ' counter are reset together, so the next Save asks for a new file name.
                Case MsgBoxResult.No
                    'default values loaded (don't save changes)
                    LoadDefaultData()
                    '...and again
                    LoadDefaultData()
                    LoadDefaultData()
                    LoadDefaultData()
                    LoadDefaultData()
                    LoadDefaultData()
                    LoadDefaultData()
                    LoadDefaultData()
                    LoadDefaultData()
                    LoadDefaultData()
                    LoadDefaultData()
                    LoadDefaultData()
                    LoadDefaultData()
                    LoadDefaultData()
                    LoadDefaultData()
                    LoadDefaultData()
                    LoadDefaultData()
                    Me.Text = "S-Pillar - Untitled"
                    loadfile = ""
                    savechangescount = 0
                ' Cancel keeps the current design, file name and change counter.
                Case MsgBoxResult.Cancel
                    'Do nothing (cancel action)
            End Select
        End If
    End Sub

End Class
