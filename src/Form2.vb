Partial Public Class Form2
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Help_disc = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Help_UCS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown()
        Me.Help_BenchingHeight = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Help_PLength = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Help_PWidth = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.Help_Rectangle = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MoreHelpToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Help_Square = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MoreHelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown()
        Me.Help_CWidth = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Help_CCenters = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Help_HWidth = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Help_HCenters = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DescriptionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown()
        Me.Help_DevelopmentHeight = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Help_Benching = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Help_WHBenching = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Help_WHDev = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.NumericUpDown7 = New System.Windows.Forms.NumericUpDown()
        Me.Help_MaxDepth = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Help_FOS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Help_Extraction = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.NumericUpDown9 = New System.Windows.Forms.NumericUpDown()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Help_PillarChart = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RichLabel22 = New System.Windows.Forms.RichTextBox()
        Me.RichLabel37 = New System.Windows.Forms.RichTextBox()
        Me.Help_Warnings = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RichLabel40 = New System.Windows.Forms.RichTextBox()
        Me.Help_Recommendations = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.NumericUpDown11 = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDown10 = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Textbox4 = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.PictureBoxLegendStable = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLegUn = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLegendBen = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLegendDev = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Results = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.MenuItem21 = New System.Windows.Forms.MenuItem()
        Me.MenuItem23 = New System.Windows.Forms.MenuItem()
        Me.MenuItem24 = New System.Windows.Forms.MenuItem()
        Me.MenuItem25 = New System.Windows.Forms.MenuItem()
        Me.MenuItem26 = New System.Windows.Forms.MenuItem()
        Me.MenuItem19 = New System.Windows.Forms.MenuItem()
        Me.MenuItem20 = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.MenuItem29 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem28 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.Help_Dimensions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Help_Results = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Help_geotechnical = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocument = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Help_disc.SuspendLayout()
        Me.Help_UCS.SuspendLayout()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Help_BenchingHeight.SuspendLayout()
        Me.Help_PLength.SuspendLayout()
        Me.Help_PWidth.SuspendLayout()
        Me.Help_Rectangle.SuspendLayout()
        Me.Help_Square.SuspendLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Help_CWidth.SuspendLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Help_CCenters.SuspendLayout()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Help_HWidth.SuspendLayout()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Help_HCenters.SuspendLayout()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Help_DevelopmentHeight.SuspendLayout()
        Me.Help_Benching.SuspendLayout()
        Me.Help_WHBenching.SuspendLayout()
        Me.Help_WHDev.SuspendLayout()
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Help_MaxDepth.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Help_FOS.SuspendLayout()
        Me.Help_Extraction.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Help_PillarChart.SuspendLayout()
        Me.Help_Warnings.SuspendLayout()
        Me.Help_Recommendations.SuspendLayout()
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PictureBoxLegendStable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLegUn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLegendBen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLegendDev, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Results.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.Help_Dimensions.SuspendLayout()
        Me.Help_Results.SuspendLayout()
        Me.Help_geotechnical.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.ContextMenuStrip = Me.Help_disc
        Me.Label10.Location = New System.Drawing.Point(27, 68)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 24)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Spacing"
        Me.ToolTip1.SetToolTip(Me.Label10, "Average spacing of large discontinuities eg. 50 ft")
        '
        'Help_disc
        '
        Me.Help_disc.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem32})
        Me.Help_disc.Name = "ContextMenuStrip1"
        Me.Help_disc.ShowImageMargin = False
        Me.Help_disc.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem32.Text = "Click here for more information."
        '
        'Label9
        '
        Me.Label9.ContextMenuStrip = Me.Help_UCS
        Me.Label9.Location = New System.Drawing.Point(5, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(109, 30)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Uniaxial compressive strength"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label9, "Laboratory determined uniaxial compressive strength.")
        '
        'Help_UCS
        '
        Me.Help_UCS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem30})
        Me.Help_UCS.Name = "ContextMenuStrip1"
        Me.Help_UCS.ShowImageMargin = False
        Me.Help_UCS.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem30.Text = "Click here for more information."
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.ContextMenuStrip = Me.Help_BenchingHeight
        Me.NumericUpDown6.DecimalPlaces = 1
        Me.NumericUpDown6.Location = New System.Drawing.Point(125, 53)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown6.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(54, 20)
        Me.NumericUpDown6.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.NumericUpDown6, "Enter the total height of pillar after benching is carried out.")
        Me.NumericUpDown6.Value = New Decimal(New Integer() {60, 0, 0, 0})
        '
        'Help_BenchingHeight
        '
        Me.Help_BenchingHeight.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem22})
        Me.Help_BenchingHeight.Name = "ContextMenuStrip1"
        Me.Help_BenchingHeight.ShowImageMargin = False
        Me.Help_BenchingHeight.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem22.Text = "Click here for more information."
        '
        'Button7
        '
        Me.Button7.ContextMenuStrip = Me.Help_UCS
        Me.Button7.Location = New System.Drawing.Point(8, 63)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(170, 24)
        Me.Button7.TabIndex = 21
        Me.Button7.Text = "Select from table (if unknown)"
        Me.ToolTip1.SetToolTip(Me.Button7, "Select UCS from a table")
        '
        'Label18
        '
        Me.Label18.ContextMenuStrip = Me.Help_PLength
        Me.Label18.Location = New System.Drawing.Point(6, 135)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(63, 19)
        Me.Label18.TabIndex = 89
        Me.Label18.Text = "Pillar length"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label18, "The resulting value of the pillar length, based upon the crosscut centers and wid" & _
                "th.")
        '
        'Help_PLength
        '
        Me.Help_PLength.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem18})
        Me.Help_PLength.Name = "ContextMenuStrip1"
        Me.Help_PLength.ShowImageMargin = False
        Me.Help_PLength.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem18.Text = "Click here for more information."
        '
        'Label16
        '
        Me.Label16.ContextMenuStrip = Me.Help_PWidth
        Me.Label16.Location = New System.Drawing.Point(6, 161)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 13)
        Me.Label16.TabIndex = 88
        Me.Label16.Text = "Pillar width"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.Label16, "The resulting value of the pillar width, based upon the heading centers and width" & _
                ".")
        '
        'Help_PWidth
        '
        Me.Help_PWidth.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem16})
        Me.Help_PWidth.Name = "ContextMenuStrip1"
        Me.Help_PWidth.ShowImageMargin = False
        Me.Help_PWidth.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem16.Text = "Click here for more information."
        '
        'RadioButton2
        '
        Me.RadioButton2.ContextMenuStrip = Me.Help_Rectangle
        Me.RadioButton2.Location = New System.Drawing.Point(81, 29)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton2.Size = New System.Drawing.Size(87, 21)
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.Text = "Rectangular"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, "Click if the pillars are rectangular.")
        '
        'Help_Rectangle
        '
        Me.Help_Rectangle.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoreHelpToolStripMenuItem2})
        Me.Help_Rectangle.Name = "ContextMenuRectangle"
        Me.Help_Rectangle.ShowImageMargin = False
        Me.Help_Rectangle.Size = New System.Drawing.Size(220, 26)
        '
        'MoreHelpToolStripMenuItem2
        '
        Me.MoreHelpToolStripMenuItem2.Name = "MoreHelpToolStripMenuItem2"
        Me.MoreHelpToolStripMenuItem2.Size = New System.Drawing.Size(219, 22)
        Me.MoreHelpToolStripMenuItem2.Text = "Click here for more information."
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.ContextMenuStrip = Me.Help_Square
        Me.RadioButton1.Location = New System.Drawing.Point(7, 29)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RadioButton1.Size = New System.Drawing.Size(68, 21)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Square  "
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "Click if the pillars are square.")
        '
        'Help_Square
        '
        Me.Help_Square.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MoreHelpToolStripMenuItem1})
        Me.Help_Square.Name = "ContextMenuSquare"
        Me.Help_Square.ShowImageMargin = False
        Me.Help_Square.Size = New System.Drawing.Size(220, 26)
        '
        'MoreHelpToolStripMenuItem1
        '
        Me.MoreHelpToolStripMenuItem1.Name = "MoreHelpToolStripMenuItem1"
        Me.MoreHelpToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.MoreHelpToolStripMenuItem1.Text = "Click here for more information."
        Me.MoreHelpToolStripMenuItem1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.ContextMenuStrip = Me.Help_CWidth
        Me.NumericUpDown4.DecimalPlaces = 1
        Me.NumericUpDown4.Location = New System.Drawing.Point(125, 104)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown4.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(54, 20)
        Me.NumericUpDown4.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.NumericUpDown4, "Enter the crosscut width between pillars.")
        Me.NumericUpDown4.Value = New Decimal(New Integer() {45, 0, 0, 0})
        '
        'Help_CWidth
        '
        Me.Help_CWidth.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5})
        Me.Help_CWidth.Name = "ContextMenuStrip1"
        Me.Help_CWidth.ShowImageMargin = False
        Me.Help_CWidth.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem5.Text = "Click here for more information."
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.ContextMenuStrip = Me.Help_CCenters
        Me.NumericUpDown3.DecimalPlaces = 1
        Me.NumericUpDown3.Location = New System.Drawing.Point(125, 81)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown3.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(54, 20)
        Me.NumericUpDown3.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.NumericUpDown3, "Enter the center to center distance between crosscuts.")
        Me.NumericUpDown3.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'Help_CCenters
        '
        Me.Help_CCenters.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4})
        Me.Help_CCenters.Name = "ContextMenuStrip1"
        Me.Help_CCenters.ShowImageMargin = False
        Me.Help_CCenters.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem4.Text = "Click here for more information."
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.ContextMenuStrip = Me.Help_HWidth
        Me.NumericUpDown2.DecimalPlaces = 1
        Me.NumericUpDown2.Location = New System.Drawing.Point(125, 54)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown2.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(54, 20)
        Me.NumericUpDown2.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.NumericUpDown2, "Enter the heading width between pillars.")
        Me.NumericUpDown2.Value = New Decimal(New Integer() {45, 0, 0, 0})
        '
        'Help_HWidth
        '
        Me.Help_HWidth.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2})
        Me.Help_HWidth.Name = "ContextMenuStrip1"
        Me.Help_HWidth.ShowImageMargin = False
        Me.Help_HWidth.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem2.Text = "Click here for more information."
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.ContextMenuStrip = Me.Help_HCenters
        Me.NumericUpDown1.DecimalPlaces = 1
        Me.NumericUpDown1.Location = New System.Drawing.Point(125, 32)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown1.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(54, 20)
        Me.NumericUpDown1.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.NumericUpDown1, "Enter the center to center distance between headings.")
        Me.NumericUpDown1.Value = New Decimal(New Integer() {90, 0, 0, 0})
        '
        'Help_HCenters
        '
        Me.Help_HCenters.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DescriptionToolStripMenuItem})
        Me.Help_HCenters.Name = "ContextMenuStrip1"
        Me.Help_HCenters.ShowImageMargin = False
        Me.Help_HCenters.Size = New System.Drawing.Size(220, 26)
        '
        'DescriptionToolStripMenuItem
        '
        Me.DescriptionToolStripMenuItem.Name = "DescriptionToolStripMenuItem"
        Me.DescriptionToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.DescriptionToolStripMenuItem.Text = "Click here for more information."
        '
        'Label4
        '
        Me.Label4.ContextMenuStrip = Me.Help_CWidth
        Me.Label4.Location = New System.Drawing.Point(6, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 18)
        Me.Label4.TabIndex = 51
        Me.Label4.Text = "Crosscut width"
        Me.ToolTip1.SetToolTip(Me.Label4, "Enter the crosscut width between pillars.")
        '
        'Label3
        '
        Me.Label3.ContextMenuStrip = Me.Help_CCenters
        Me.Label3.Location = New System.Drawing.Point(6, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 17)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "Crosscut centers"
        Me.ToolTip1.SetToolTip(Me.Label3, "Enter the center to center distance between crosscuts.")
        '
        'Label2
        '
        Me.Label2.ContextMenuStrip = Me.Help_HWidth
        Me.Label2.Location = New System.Drawing.Point(6, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 18)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "Heading width"
        Me.ToolTip1.SetToolTip(Me.Label2, "Enter the heading width between pillars.")
        '
        'Label1
        '
        Me.Label1.ContextMenuStrip = Me.Help_HCenters
        Me.Label1.Location = New System.Drawing.Point(6, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Heading centers"
        Me.ToolTip1.SetToolTip(Me.Label1, "Enter the center to center distance between headings.")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.SystemColors.Control
        Me.Label22.ContextMenuStrip = Me.Help_PWidth
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Location = New System.Drawing.Point(122, 161)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 13)
        Me.Label22.TabIndex = 84
        Me.Label22.Text = "Label22"
        Me.ToolTip1.SetToolTip(Me.Label22, "The resulting value of the pillar width, based upon the heading centers and width" & _
                ".")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.ContextMenuStrip = Me.Help_PLength
        Me.Label8.Location = New System.Drawing.Point(122, 138)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 84
        Me.Label8.Text = "Label8"
        Me.ToolTip1.SetToolTip(Me.Label8, "The resulting value of the pillar length, based upon the crosscut centers and wid" & _
                "th.")
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.ContextMenuStrip = Me.Help_DevelopmentHeight
        Me.NumericUpDown5.DecimalPlaces = 1
        Me.NumericUpDown5.Location = New System.Drawing.Point(125, 193)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericUpDown5.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(54, 20)
        Me.NumericUpDown5.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.NumericUpDown5, "Enter the development height.")
        Me.NumericUpDown5.Value = New Decimal(New Integer() {28, 0, 0, 0})
        '
        'Help_DevelopmentHeight
        '
        Me.Help_DevelopmentHeight.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7})
        Me.Help_DevelopmentHeight.Name = "ContextMenuStrip1"
        Me.Help_DevelopmentHeight.ShowImageMargin = False
        Me.Help_DevelopmentHeight.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem7.Text = "Click here for more information."
        '
        'CheckBox1
        '
        Me.CheckBox1.ContextMenuStrip = Me.Help_Benching
        Me.CheckBox1.Location = New System.Drawing.Point(9, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(179, 18)
        Me.CheckBox1.TabIndex = 12
        Me.CheckBox1.Text = "Check here if benching is used"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Check this box if benching is used.")
        '
        'Help_Benching
        '
        Me.Help_Benching.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9})
        Me.Help_Benching.Name = "ContextMenuStrip1"
        Me.Help_Benching.ShowImageMargin = False
        Me.Help_Benching.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem9.Text = "Click here for more information."
        '
        'Label6
        '
        Me.Label6.ContextMenuStrip = Me.Help_BenchingHeight
        Me.Label6.Location = New System.Drawing.Point(6, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 31)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "Total pillar height after benching"
        Me.ToolTip1.SetToolTip(Me.Label6, "Enter the total height of pillar after benching is carried out.")
        '
        'Label5
        '
        Me.Label5.ContextMenuStrip = Me.Help_DevelopmentHeight
        Me.Label5.Location = New System.Drawing.Point(6, 195)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 16)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "Development height"
        Me.ToolTip1.SetToolTip(Me.Label5, "Enter the development height.")
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.ContextMenuStrip = Me.Help_WHBenching
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Location = New System.Drawing.Point(178, 70)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(45, 13)
        Me.Label40.TabIndex = 88
        Me.Label40.Text = "Label40"
        Me.ToolTip1.SetToolTip(Me.Label40, "The width-to-height ratio of the benched pillar.")
        '
        'Help_WHBenching
        '
        Me.Help_WHBenching.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem20})
        Me.Help_WHBenching.Name = "ContextMenuStrip1"
        Me.Help_WHBenching.ShowImageMargin = False
        Me.Help_WHBenching.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem20.Text = "Click here for more information."
        '
        'Label25
        '
        Me.Label25.ContextMenuStrip = Me.Help_WHDev
        Me.Label25.Location = New System.Drawing.Point(10, 70)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(34, 13)
        Me.Label25.TabIndex = 83
        Me.Label25.Text = "W:H"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.Label25, "The width-to-height ratio calculated using the minimum width.")
        '
        'Help_WHDev
        '
        Me.Help_WHDev.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem13})
        Me.Help_WHDev.Name = "ContextMenuStrip1"
        Me.Help_WHDev.ShowImageMargin = False
        Me.Help_WHDev.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem13.Text = "Click here for more information."
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.SystemColors.Control
        Me.Label37.ContextMenuStrip = Me.Help_WHDev
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Location = New System.Drawing.Point(113, 70)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(45, 13)
        Me.Label37.TabIndex = 85
        Me.Label37.Text = "Label37"
        Me.ToolTip1.SetToolTip(Me.Label37, "The width-to-height ratio of the development pillar.")
        '
        'NumericUpDown7
        '
        Me.NumericUpDown7.ContextMenuStrip = Me.Help_MaxDepth
        Me.NumericUpDown7.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown7.Location = New System.Drawing.Point(128, 380)
        Me.NumericUpDown7.Maximum = New Decimal(New Integer() {3000, 0, 0, 0})
        Me.NumericUpDown7.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown7.Name = "NumericUpDown7"
        Me.NumericUpDown7.Size = New System.Drawing.Size(54, 20)
        Me.NumericUpDown7.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.NumericUpDown7, "Enter the maximum depth of cover.")
        Me.NumericUpDown7.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'Help_MaxDepth
        '
        Me.Help_MaxDepth.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12})
        Me.Help_MaxDepth.Name = "ContextMenuStrip1"
        Me.Help_MaxDepth.ShowImageMargin = False
        Me.Help_MaxDepth.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem12.Text = "Click here for more information."
        '
        'Label7
        '
        Me.Label7.ContextMenuStrip = Me.Help_MaxDepth
        Me.Label7.Location = New System.Drawing.Point(9, 382)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 15)
        Me.Label7.TabIndex = 86
        Me.Label7.Text = "Max cover depth"
        Me.ToolTip1.SetToolTip(Me.Label7, "Enter the maximum depth of cover.")
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.GroupBox3)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Controls.Add(Me.Label33)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.NumericUpDown7)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.RadioButton2)
        Me.TabPage3.Controls.Add(Me.RadioButton1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(208, 446)
        Me.TabPage3.TabIndex = 0
        Me.TabPage3.Text = "Dimensions"
        Me.ToolTip1.SetToolTip(Me.TabPage3, "Right click on an object for more information.")
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(7, 420)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(193, 22)
        Me.Button1.TabIndex = 99
        Me.Button1.Text = "Continue to geotechnical input"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label26)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 56)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(197, 229)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Development Pillars"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(104, 195)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(19, 13)
        Me.Label30.TabIndex = 95
        Me.Label30.Text = "(ft)"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(80, 106)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(19, 13)
        Me.Label29.TabIndex = 94
        Me.Label29.Text = "(ft)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(88, 84)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(19, 13)
        Me.Label28.TabIndex = 93
        Me.Label28.Text = "(ft)"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(62, 161)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(19, 13)
        Me.Label35.TabIndex = 99
        Me.Label35.Text = "(ft)"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(79, 56)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(19, 13)
        Me.Label27.TabIndex = 92
        Me.Label27.Text = "(ft)"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(88, 34)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(19, 13)
        Me.Label26.TabIndex = 91
        Me.Label26.Text = "(ft)"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(65, 138)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(19, 13)
        Me.Label34.TabIndex = 96
        Me.Label34.Text = "(ft)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 288)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(197, 85)
        Me.GroupBox1.TabIndex = 11
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Benched Pillars"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(53, 61)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(19, 13)
        Me.Label32.TabIndex = 97
        Me.Label32.Text = "(ft)"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(93, 382)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(19, 13)
        Me.Label33.TabIndex = 98
        Me.Label33.Text = "(ft)"
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(4, 10)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(59, 16)
        Me.Label24.TabIndex = 90
        Me.Label24.Text = "Pillars are:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ContextMenuStrip = Me.Help_FOS
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(113, 45)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 13)
        Me.Label23.TabIndex = 84
        Me.Label23.Text = "Label23"
        Me.ToolTip1.SetToolTip(Me.Label23, "The factor of safety for the development pillar.")
        '
        'Help_FOS
        '
        Me.Help_FOS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem24})
        Me.Help_FOS.Name = "ContextMenuStrip1"
        Me.Help_FOS.ShowImageMargin = False
        Me.Help_FOS.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem24.Text = "Click here for more information."
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.ContextMenuStrip = Me.Help_FOS
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(178, 45)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(45, 13)
        Me.Label39.TabIndex = 87
        Me.Label39.Text = "Label39"
        Me.ToolTip1.SetToolTip(Me.Label39, "The factor of safety for the benched pillar.")
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.ContextMenuStrip = Me.Help_Extraction
        Me.Label38.Location = New System.Drawing.Point(113, 95)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 13)
        Me.Label38.TabIndex = 86
        Me.Label38.Text = "Label38"
        Me.ToolTip1.SetToolTip(Me.Label38, "The resulting extraction ratio based upon the pillar dimensions.")
        '
        'Help_Extraction
        '
        Me.Help_Extraction.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem26})
        Me.Help_Extraction.Name = "ContextMenuStrip1"
        Me.Help_Extraction.ShowImageMargin = False
        Me.Help_Extraction.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem26.Text = "Click here for more information."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Button7)
        Me.GroupBox2.Controls.Add(Me.NumericUpDown9)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(194, 105)
        Me.GroupBox2.TabIndex = 20
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "UCS"
        Me.ToolTip1.SetToolTip(Me.GroupBox2, "Right click on an object for more information.")
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(46, 39)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(26, 13)
        Me.Label31.TabIndex = 98
        Me.Label31.Text = "(psi)"
        '
        'NumericUpDown9
        '
        Me.NumericUpDown9.ContextMenuStrip = Me.Help_UCS
        Me.NumericUpDown9.Location = New System.Drawing.Point(115, 32)
        Me.NumericUpDown9.Maximum = New Decimal(New Integer() {50000, 0, 0, 0})
        Me.NumericUpDown9.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown9.Name = "NumericUpDown9"
        Me.NumericUpDown9.Size = New System.Drawing.Size(66, 20)
        Me.NumericUpDown9.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.NumericUpDown9, "Laboratory determined uniaxial compressive strength.")
        Me.NumericUpDown9.Value = New Decimal(New Integer() {120, 0, 0, 0})
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.ContextMenuStrip = Me.Help_disc
        Me.Label41.Location = New System.Drawing.Point(127, 117)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(45, 13)
        Me.Label41.TabIndex = 99
        Me.Label41.Text = "Label41"
        Me.ToolTip1.SetToolTip(Me.Label41, "The resulting joint frequency per pillar.")
        '
        'Label15
        '
        Me.Label15.ContextMenuStrip = Me.Help_disc
        Me.Label15.Location = New System.Drawing.Point(27, 117)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 16)
        Me.Label15.TabIndex = 40
        Me.Label15.Text = "Frequency per pillar"
        Me.ToolTip1.SetToolTip(Me.Label15, "The resulting joint frequency per pillar.")
        '
        'CheckBox2
        '
        Me.CheckBox2.ContextMenuStrip = Me.Help_disc
        Me.CheckBox2.Location = New System.Drawing.Point(8, 22)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(181, 32)
        Me.CheckBox2.TabIndex = 23
        Me.CheckBox2.Text = "Check here if large discontinuities are present"
        Me.ToolTip1.SetToolTip(Me.CheckBox2, "Click the box if formation contains large roof-to-floor discontinuities")
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label37)
        Me.GroupBox4.Controls.Add(Me.Label40)
        Me.GroupBox4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox4.Location = New System.Drawing.Point(226, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(291, 468)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Results"
        Me.ToolTip1.SetToolTip(Me.GroupBox4, "Right click on an object for more information.")
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(4, 151)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(281, 281)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "The layout as defined by the currently entered dimensions is displayed.")
        '
        'Label13
        '
        Me.Label13.ContextMenuStrip = Me.Help_Extraction
        Me.Label13.Location = New System.Drawing.Point(10, 95)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(68, 13)
        Me.Label13.TabIndex = 12
        Me.Label13.Text = "Extraction %"
        Me.ToolTip1.SetToolTip(Me.Label13, "The resulting extraction ratio based upon the pillar dimensions.")
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(101, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(140, 23)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Development    Benched"
        '
        'Label17
        '
        Me.Label17.ContextMenuStrip = Me.Help_FOS
        Me.Label17.Location = New System.Drawing.Point(10, 45)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 13)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Factor of Safety"
        Me.ToolTip1.SetToolTip(Me.Label17, "The factor of safety (FOS) represents the ratio of the pillar strength to the pil" & _
                "lar stress. ")
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.ContextMenuStrip = Me.Help_PillarChart
        Me.PictureBox2.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(463, 347)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "The plotted factor of safety of the current layout against NORBETOR recommended limit" & _
                "s.")
        '
        'Help_PillarChart
        '
        Me.Help_PillarChart.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem28})
        Me.Help_PillarChart.Name = "ContextMenuStrip1"
        Me.Help_PillarChart.ShowImageMargin = False
        Me.Help_PillarChart.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem28.Text = "Click here for more information."
        '
        'RichLabel22
        '
        Me.RichLabel22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.RichLabel22.HideSelection = False
        Me.RichLabel22.Location = New System.Drawing.Point(3, 7)
        Me.RichLabel22.Name = "RichLabel22"
        Me.RichLabel22.ReadOnly = True
        Me.RichLabel22.Size = New System.Drawing.Size(463, 430)
        Me.RichLabel22.TabIndex = 1
        Me.RichLabel22.Text = ""
        Me.ToolTip1.SetToolTip(Me.RichLabel22, "A summary of all input data and calculated pillar strength and factor of safety.")
        '
        'RichLabel37
        '
        Me.RichLabel37.ContextMenuStrip = Me.Help_Warnings
        Me.RichLabel37.Location = New System.Drawing.Point(7, 14)
        Me.RichLabel37.Name = "RichLabel37"
        Me.RichLabel37.ReadOnly = True
        Me.RichLabel37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RichLabel37.Size = New System.Drawing.Size(428, 107)
        Me.RichLabel37.TabIndex = 30
        Me.RichLabel37.Text = "None"
        Me.ToolTip1.SetToolTip(Me.RichLabel37, "Warning messages displayed based upon if certain conditions are exceeded.")
        '
        'Help_Warnings
        '
        Me.Help_Warnings.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem33})
        Me.Help_Warnings.Name = "ContextMenuStrip1"
        Me.Help_Warnings.ShowImageMargin = False
        Me.Help_Warnings.Size = New System.Drawing.Size(337, 26)
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(336, 22)
        Me.ToolStripMenuItem33.Text = "Click here for more information on warning messages."
        '
        'RichLabel40
        '
        Me.RichLabel40.ContextMenuStrip = Me.Help_Recommendations
        Me.RichLabel40.Location = New System.Drawing.Point(6, 14)
        Me.RichLabel40.Name = "RichLabel40"
        Me.RichLabel40.ReadOnly = True
        Me.RichLabel40.Size = New System.Drawing.Size(532, 107)
        Me.RichLabel40.TabIndex = 35
        Me.RichLabel40.Text = "None"
        Me.ToolTip1.SetToolTip(Me.RichLabel40, "Recommendations based upon the warning messages.")
        '
        'Help_Recommendations
        '
        Me.Help_Recommendations.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8})
        Me.Help_Recommendations.Name = "ContextMenuStrip1"
        Me.Help_Recommendations.ShowImageMargin = False
        Me.Help_Recommendations.Size = New System.Drawing.Size(333, 26)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(332, 22)
        Me.ToolStripMenuItem8.Text = "Click here for the full list of design recommendations."
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(70, 68)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(19, 13)
        Me.Label36.TabIndex = 97
        Me.Label36.Text = "(ft)"
        '
        'NumericUpDown11
        '
        Me.NumericUpDown11.ContextMenuStrip = Me.Help_disc
        Me.NumericUpDown11.Enabled = False
        Me.NumericUpDown11.Location = New System.Drawing.Point(130, 90)
        Me.NumericUpDown11.Name = "NumericUpDown11"
        Me.NumericUpDown11.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown11.TabIndex = 25
        Me.NumericUpDown11.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'NumericUpDown10
        '
        Me.NumericUpDown10.ContextMenuStrip = Me.Help_disc
        Me.NumericUpDown10.DecimalPlaces = 1
        Me.NumericUpDown10.Enabled = False
        Me.NumericUpDown10.Location = New System.Drawing.Point(130, 66)
        Me.NumericUpDown10.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown10.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.NumericUpDown10.Name = "NumericUpDown10"
        Me.NumericUpDown10.Size = New System.Drawing.Size(55, 20)
        Me.NumericUpDown10.TabIndex = 24
        Me.NumericUpDown10.Value = New Decimal(New Integer() {35, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.ContextMenuStrip = Me.Help_disc
        Me.Label11.Location = New System.Drawing.Point(27, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(94, 14)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Dip angle (0-90°)"
        '
        'Textbox4
        '
        Me.Textbox4.Location = New System.Drawing.Point(0, 0)
        Me.Textbox4.Name = "Textbox4"
        Me.Textbox4.Size = New System.Drawing.Size(100, 20)
        Me.Textbox4.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.Results)
        Me.TabControl1.Location = New System.Drawing.Point(523, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(477, 472)
        Me.TabControl1.TabIndex = 40
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Transparent
        Me.TabPage1.Controls.Add(Me.PictureBoxLegendStable)
        Me.TabPage1.Controls.Add(Me.PictureBoxLegUn)
        Me.TabPage1.Controls.Add(Me.PictureBoxLegendBen)
        Me.TabPage1.Controls.Add(Me.PictureBoxLegendDev)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.CheckBox3)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(469, 446)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Chart"
        '
        'PictureBoxLegendStable
        '
        Me.PictureBoxLegendStable.Image = CType(resources.GetObject("PictureBoxLegendStable.Image"), System.Drawing.Image)
        Me.PictureBoxLegendStable.Location = New System.Drawing.Point(5, 403)
        Me.PictureBoxLegendStable.Name = "PictureBoxLegendStable"
        Me.PictureBoxLegendStable.Size = New System.Drawing.Size(146, 40)
        Me.PictureBoxLegendStable.TabIndex = 12
        Me.PictureBoxLegendStable.TabStop = False
        '
        'PictureBoxLegUn
        '
        Me.PictureBoxLegUn.Image = CType(resources.GetObject("PictureBoxLegUn.Image"), System.Drawing.Image)
        Me.PictureBoxLegUn.Location = New System.Drawing.Point(270, 356)
        Me.PictureBoxLegUn.Name = "PictureBoxLegUn"
        Me.PictureBoxLegUn.Size = New System.Drawing.Size(196, 46)
        Me.PictureBoxLegUn.TabIndex = 10
        Me.PictureBoxLegUn.TabStop = False
        '
        'PictureBoxLegendBen
        '
        Me.PictureBoxLegendBen.Image = CType(resources.GetObject("PictureBoxLegendBen.Image"), System.Drawing.Image)
        Me.PictureBoxLegendBen.Location = New System.Drawing.Point(2, 375)
        Me.PictureBoxLegendBen.Name = "PictureBoxLegendBen"
        Me.PictureBoxLegendBen.Size = New System.Drawing.Size(127, 19)
        Me.PictureBoxLegendBen.TabIndex = 9
        Me.PictureBoxLegendBen.TabStop = False
        '
        'PictureBoxLegendDev
        '
        Me.PictureBoxLegendDev.Image = CType(resources.GetObject("PictureBoxLegendDev.Image"), System.Drawing.Image)
        Me.PictureBoxLegendDev.Location = New System.Drawing.Point(3, 356)
        Me.PictureBoxLegendDev.Name = "PictureBoxLegendDev"
        Me.PictureBoxLegendDev.Size = New System.Drawing.Size(148, 20)
        Me.PictureBoxLegendDev.TabIndex = 8
        Me.PictureBoxLegendDev.TabStop = False
        '
        'Label20
        '
        Me.Label20.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label20.BackColor = System.Drawing.Color.White
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(46, 6)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(387, 15)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "Plotted point exceeds graph boundaries. Check warning box for any messages."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label20.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(346, 426)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(120, 17)
        Me.CheckBox3.TabIndex = 41
        Me.CheckBox3.Text = "Show case histories"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Results
        '
        Me.Results.Controls.Add(Me.RichLabel22)
        Me.Results.Location = New System.Drawing.Point(4, 22)
        Me.Results.Name = "Results"
        Me.Results.Size = New System.Drawing.Size(469, 446)
        Me.Results.TabIndex = 2
        Me.Results.Text = "Summary"
        Me.Results.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button5)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(189, 83)
        Me.GroupBox5.TabIndex = 26
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Rock Strength"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(80, 56)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(54, 20)
        Me.Button5.TabIndex = 1
        Me.Button5.TabStop = False
        Me.Button5.Text = "Change"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(11, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(111, 35)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Unknown"
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage3)
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Location = New System.Drawing.Point(8, 8)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(216, 472)
        Me.TabControl2.TabIndex = 1
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Button2)
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(208, 446)
        Me.TabPage4.TabIndex = 1
        Me.TabPage4.Text = "Geotechnical"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(7, 420)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(190, 22)
        Me.Button2.TabIndex = 100
        Me.Button2.Text = "Back to dimensions input"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label36)
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.CheckBox2)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown11)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown10)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 119)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(194, 138)
        Me.GroupBox6.TabIndex = 22
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Large Discontinuities"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem7, Me.MenuItem21, Me.MenuItem25})
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 0
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem6, Me.MenuItem12, Me.MenuItem10, Me.MenuItem8, Me.MenuItem4, Me.MenuItem5, Me.MenuItem11, Me.MenuItem3, Me.MenuItem16, Me.MenuItem15})
        Me.MenuItem7.Text = "&File"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Shortcut = System.Windows.Forms.Shortcut.CtrlN
        Me.MenuItem2.Text = "&New"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "-"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 2
        Me.MenuItem12.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.MenuItem12.Text = "&Open"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 3
        Me.MenuItem10.Text = "-"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 4
        Me.MenuItem8.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.MenuItem8.Text = "&Save"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 5
        Me.MenuItem4.Text = "Save &As ..."
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 6
        Me.MenuItem5.Text = "Export to .txt file"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 7
        Me.MenuItem11.Text = "-"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 8
        Me.MenuItem3.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Me.MenuItem3.Text = "&Print"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 9
        Me.MenuItem16.Text = "-"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 10
        Me.MenuItem15.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Me.MenuItem15.Text = "&Exit"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 1
        Me.MenuItem21.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem23, Me.MenuItem24})
        Me.MenuItem21.Text = "&Units"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 0
        Me.MenuItem23.Text = "meters/MPa"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 1
        Me.MenuItem24.Text = "feet/psi"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 2
        Me.MenuItem25.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem26, Me.MenuItem19, Me.MenuItem20, Me.MenuItem1, Me.MenuItem17, Me.MenuItem29, Me.MenuItem9, Me.MenuItem28, Me.MenuItem13})
        Me.MenuItem25.Text = "&Help"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 0
        Me.MenuItem26.Shortcut = System.Windows.Forms.Shortcut.CtrlF1
        Me.MenuItem26.Text = "Step-by-Step Guide"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 1
        Me.MenuItem19.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftF3
        Me.MenuItem19.Text = "Search"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 2
        Me.MenuItem20.Shortcut = System.Windows.Forms.Shortcut.F1
        Me.MenuItem20.Text = "Contents"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftF1
        Me.MenuItem1.Text = "Index"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 4
        Me.MenuItem17.Text = "-"
        '
        'MenuItem29
        '
        Me.MenuItem29.Index = 5
        Me.MenuItem29.Text = "Disclaimer"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 6
        Me.MenuItem9.Text = "-"
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 7
        Me.MenuItem28.Text = "About S-Pillar"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 8
        Me.MenuItem13.Text = "S-Pillar Restrictions"
        '
        'Help_Dimensions
        '
        Me.Help_Dimensions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.Help_Dimensions.Name = "ContextMenuStrip1"
        Me.Help_Dimensions.ShowImageMargin = False
        Me.Help_Dimensions.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem1.Text = "Click here for more information."
        '
        'Help_Results
        '
        Me.Help_Results.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3})
        Me.Help_Results.Name = "ContextMenuStrip1"
        Me.Help_Results.ShowImageMargin = False
        Me.Help_Results.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem3.Text = "Click here for more information."
        '
        'Help_geotechnical
        '
        Me.Help_geotechnical.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6})
        Me.Help_geotechnical.Name = "ContextMenuStrip1"
        Me.Help_geotechnical.ShowImageMargin = False
        Me.Help_geotechnical.Size = New System.Drawing.Size(220, 26)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem6.Text = "Click here for more information."
        '
        'PrintDocument
        '
        Me.PrintDocument.DocumentName = "S-Pillar Summary"
        '
        'PrintDialog
        '
        Me.PrintDialog.AllowSelection = True
        Me.PrintDialog.AllowSomePages = True
        Me.PrintDialog.Document = Me.PrintDocument
        Me.PrintDialog.PrintToFile = True
        Me.PrintDialog.UseEXDialog = True
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.BlinkStyle = System.Windows.Forms.ErrorBlinkStyle.NeverBlink
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.RightToLeft = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RichLabel37)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 486)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(441, 127)
        Me.GroupBox7.TabIndex = 24
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Warning Messages"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RichLabel40)
        Me.GroupBox8.Location = New System.Drawing.Point(455, 486)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(545, 127)
        Me.GroupBox8.TabIndex = 25
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Recommendations for Pillar Design"
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1008, 637)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.TabControl2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1024, 675)
        Me.Menu = Me.MainMenu1
        Me.MinimumSize = New System.Drawing.Size(1024, 675)
        Me.Name = "Form2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "S-Pillar"
        Me.ToolTip1.SetToolTip(Me, "Right click on an object for more information.")
        Me.Help_disc.ResumeLayout(False)
        Me.Help_UCS.ResumeLayout(False)
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Help_BenchingHeight.ResumeLayout(False)
        Me.Help_PLength.ResumeLayout(False)
        Me.Help_PWidth.ResumeLayout(False)
        Me.Help_Rectangle.ResumeLayout(False)
        Me.Help_Square.ResumeLayout(False)
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Help_CWidth.ResumeLayout(False)
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Help_CCenters.ResumeLayout(False)
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Help_HWidth.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Help_HCenters.ResumeLayout(False)
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Help_DevelopmentHeight.ResumeLayout(False)
        Me.Help_Benching.ResumeLayout(False)
        Me.Help_WHBenching.ResumeLayout(False)
        Me.Help_WHDev.ResumeLayout(False)
        CType(Me.NumericUpDown7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Help_MaxDepth.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Help_FOS.ResumeLayout(False)
        Me.Help_Extraction.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NumericUpDown9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Help_PillarChart.ResumeLayout(False)
        Me.Help_Warnings.ResumeLayout(False)
        Me.Help_Recommendations.ResumeLayout(False)
        CType(Me.NumericUpDown11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PictureBoxLegendStable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLegUn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLegendBen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLegendDev, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Results.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.Help_Dimensions.ResumeLayout(False)
        Me.Help_Results.ResumeLayout(False)
        Me.Help_geotechnical.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
