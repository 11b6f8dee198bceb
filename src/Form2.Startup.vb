' Prepares the pillar-design form when it loads. It points help at a compiled help file, makes
' sure a per-user folder exists, and seeds the shared design values with built-in defaults, which
' the last saved ini file then overwrites if it exists. It then sets spin-box ranges and unit
' labels for the chosen units, enables the joint and bench inputs from their flags, and loads two
' chart images. Finally it pushes the stored values, kept in metres and converted by ftfac, into
' the controls and calls updatepillar. Missing chart images end the program, while an out-of-range
' value gets one retry from a defaults ini file.
Imports System.Windows.Forms
Imports System.Drawing
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The numbered labels carry unit suffixes that are rewritten on each load to match feet or
    ''' metres.
    ''' </summary>
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxLegendBen As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLegendStable As System.Windows.Forms.PictureBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Private WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents NumericUpDown9 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown10 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown11 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown7 As System.Windows.Forms.NumericUpDown

    ''' <summary>
    ''' xold and yold are reset to 10 on every load.
    ''' </summary>
    Dim xold As Integer
    Dim yold As Integer

    ''' <summary>
    ''' testsave is reset to 0 and changeunits to False on every load.
    ''' </summary>
    Dim testsave As Integer
    Dim changeunits As Boolean

    ''' <summary>
    ''' Returns the user's Documents folder plus an S-Pillar subfolder with a trailing backslash, so
    ''' callers append a bare file name such as "SPillarLast.ini".
    ''' </summary>
    Public Function MyDocsPath() As String
        Return System.Environment.GetFolderPath(Environment.SpecialFolder.Personal) & "\S-Pillar\"
    End Function

    Dim spath As String
''' <summary>
''' The defaults are assigned before GetData, so when no ini file exists they are the values that
''' end up in the controls.
''' </summary>
Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        xold = 10
        yold = 10
        testsave = 0
        changeunits = False
        Me.Text = "S-Pillar - Untitled Document"
        showCaseHist = False
        PictureBoxLegendBen.Visible = False
        PictureBoxLegendStable.Visible = False
        ' The help path is relative to the executable's folder, and pressing F1 on the form opens
        ' the table of contents.
        spath = Application.StartupPath & "\Help\" & "SPillarHelp.chm"
        HelpProvider1.HelpNamespace = spath
        HelpProvider1.SetHelpNavigator(Me, HelpNavigator.TableOfContents)

        ' The folder is created only when it is missing.
        Dim mydocpath As New System.IO.DirectoryInfo(MyDocsPath)
        If mydocpath.Exists() = True Then
        Else
            mydocpath.Create()
        End If
        Dim S As String
        Dim trieddefaults As Boolean = False
        S = MyDocsPath() & "SPillarLast.ini"
        'set default units
        units = "Feet"
        'Fill these in with reasonable defaults in case there is a problem loading ini files
        'they be overwritten if everything else if successful
        Headingcent = 90 / 3.2808
        ' Lengths written in feet and divided by 3.2808 are stored in metres, for example 45 ft
        ' becomes about 13.72 m.
        roomw = 45 / 3.2808
        Xcutcent = 90 / 3.2808
        xcutw = 45 / 3.2808
        pheight = 28 / 3.2808
        benchheight = 60 / 3.2808
        cover = 300 / 3.2808
        LJspacing = 35 / 3.2808
        ' The dip is stored in radians: 80 degrees is about 1.396 rad, and it is turned back into
        ' degrees when the control is filled.
        ljdip = 80 / 180 * Math.PI
        ' Strength is stored in MPa: 6400 psi / 145 is about 44.14 MPa, and feet mode multiplies
        ' by 145 again for display.
        ucs = 6400 / 145.0
        showCaseHist = False
        gotLJoint = False
        gotbench = False
        squarepilla = True
        showabout = True

        ' The last-session file is read only when present; otherwise the defaults above stand.
        If System.IO.File.Exists(S) Then
            GetData(S)
        Else

        End If

        ' Ranges must be set before the values are assigned below, because a value outside
        ' Minimum..Maximum raises an error that is routed to err1.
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
            ' In feet mode NumericUpDown9 holds strength in psi and steps by 1000; in metric mode
            ' it holds MPa and steps by 10, matching Label31.
            NumericUpDown9.Minimum = 1000
            NumericUpDown9.Maximum = 50000
            NumericUpDown9.Increment = 1000
            NumericUpDown10.Minimum = 5
            NumericUpDown10.Maximum = 500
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

        End If
        ' Joint spacing and dip inputs and their labels are usable only when gotLJoint is set.
        If gotLJoint = True Then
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
        ' The bench height input is usable only when gotbench is set.
        If gotbench = True Then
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
        showCaseHist = False
        ' If either chart image cannot be loaded, err0 reports it and ends the program.
        On Error GoTo err0
        S = System.IO.Path.Combine(Application.StartupPath, "pictures", "FOSchart.emf")
        chartBlankImage = Image.FromFile(S)
        S = System.IO.Path.Combine(Application.StartupPath, "pictures", "FOSchart-cases.emf")
        chartCasehistImage = Image.FromFile(S)

        ' From here err4 catches failures and simply forwards to err1.
        On Error GoTo err4
        If squarepilla = True Then
            RadioButton1.Checked = True
            RadioButton2.Checked = False
            NumericUpDown3.Enabled = False
        Else
            RadioButton1.Checked = False
            RadioButton2.Checked = True
            NumericUpDown3.Enabled = True
        End If

        ' ftfac converts stored metres to display units, for example 27.43 m × 3.2808 ≈ 90 ft, and
        ' 44.14 MPa × 145 = 6400 psi.
        If units = "Feet" Then
            ftfac = 3.2808
            NumericUpDown9.Value = ucs * 145
        Else
            ftfac = 1.0
            NumericUpDown9.Value = ucs
        End If
        ' Any assignment here that is out of range jumps to err1. That handler loads the defaults
        ' file once and resumes at the same statement.
        On Error GoTo err1
        ' Each Double is converted to Decimal on assignment; a result outside the control's range
        ' throws and jumps to err1.
        NumericUpDown1.Value = Headingcent * ftfac
        NumericUpDown2.Value = roomw * ftfac
        NumericUpDown3.Value = Xcutcent * ftfac
        NumericUpDown4.Value = xcutw * ftfac
        NumericUpDown5.Value = pheight * ftfac
        NumericUpDown6.Value = benchheight * ftfac
        NumericUpDown7.Value = cover * ftfac
        NumericUpDown10.Value = LJspacing * ftfac
        ' Radians are turned back into degrees, so 1.396 rad shows as 80.
        NumericUpDown11.Value = ljdip * 180 / Math.PI
        ' loadOK is True only after every value fits. gotsimresults is marked False before
        ' updatepillar runs with the loaded inputs.
        loadOK = True
        gotsimresults = False
        updatepillar()


        ' Exit Sub keeps the error handlers below from running after a successful load.
        Exit Sub
err0:
        ' End stops the whole application at once instead of returning from the handler.
        MsgBox("Could not find chart file: " & S & ".  Please reinstall S-Pillar.")
        End
err1:
        ' trieddefaults lets the defaults file be loaded at most once. Resume then re-executes the
        ' statement that failed, now with the defaults' values. A second failure skips this block.
        S = MyDocsPath() & "SpillarDefault.ini"
        If System.IO.File.Exists(S) And Not trieddefaults Then
            trieddefaults = True
            GetData(S)
            MsgBox("Problems loading last data file - trying to load default values")
            loadOK = False
            Resume
        End If
        ' Without a defaults file, or when its values fail too, the load stops here, so the
        ' remaining inputs keep their designer values and the pillar is not redrawn.
        MsgBox("Errors getting data - out of range and defaults file not found")
        ' loadOK stays False so other code can tell the inputs were not fully loaded.
        loadOK = False
        Exit Sub
' err4 shares err1's retry logic, so a failing radio-button or strength assignment also triggers
' the defaults retry.
err4:
        GoTo err1
    End Sub

End Class
