Partial Class Form2
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Help_HCenters As ContextMenuStrip
    Friend WithEvents DescriptionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Help_Square As ContextMenuStrip
    Friend WithEvents MoreHelpToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents Help_Rectangle As ContextMenuStrip
    Friend WithEvents MoreHelpToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents Help_HWidth As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents Help_CCenters As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents Help_CWidth As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents Help_DevelopmentHeight As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem7 As ToolStripMenuItem
    Friend WithEvents Help_Benching As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem9 As ToolStripMenuItem
    Friend WithEvents Help_MaxDepth As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem12 As ToolStripMenuItem
    Friend WithEvents Help_WHDev As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem13 As ToolStripMenuItem
    Friend WithEvents Help_PWidth As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem16 As ToolStripMenuItem
    Friend WithEvents Help_PLength As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem18 As ToolStripMenuItem
    Friend WithEvents Help_WHBenching As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem20 As ToolStripMenuItem
    Friend WithEvents Help_BenchingHeight As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem22 As ToolStripMenuItem
    Friend WithEvents Help_FOS As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem24 As ToolStripMenuItem
    Friend WithEvents Help_Extraction As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem26 As ToolStripMenuItem
    Friend WithEvents Help_PillarChart As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem28 As ToolStripMenuItem
    Friend WithEvents Help_UCS As ContextMenuStrip
    Friend WithEvents Help_disc As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem32 As ToolStripMenuItem
    Friend WithEvents Help_Warnings As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem33 As ToolStripMenuItem
    Friend WithEvents MainMenu1 As MainMenu
    Friend WithEvents MenuItem7 As MenuItem
    Friend WithEvents MenuItem8 As MenuItem
    Friend WithEvents MenuItem12 As MenuItem
    Friend WithEvents MenuItem15 As MenuItem
    Friend WithEvents MenuItem21 As MenuItem
    Friend WithEvents MenuItem23 As MenuItem
    Friend WithEvents MenuItem24 As MenuItem
    Friend WithEvents MenuItem25 As MenuItem
    Friend WithEvents MenuItem26 As MenuItem
    Friend WithEvents MenuItem28 As MenuItem
    Friend WithEvents MenuItem29 As MenuItem
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents PictureBoxLegUn As PictureBox
    Friend WithEvents PictureBoxLegendDev As PictureBox
    Friend WithEvents Textbox4 As TextBox
    Friend WithEvents MenuItem1 As MenuItem
    Friend WithEvents MenuItem2 As MenuItem
    Friend WithEvents MenuItem3 As MenuItem
    Friend WithEvents MenuItem4 As MenuItem
    Friend WithEvents MenuItem5 As MenuItem
    Friend WithEvents MenuItem6 As MenuItem
    Friend WithEvents MenuItem9 As MenuItem
    Friend WithEvents MenuItem10 As MenuItem
    Friend WithEvents MenuItem11 As MenuItem
    Friend WithEvents MenuItem13 As MenuItem
    Friend WithEvents MenuItem16 As MenuItem
    Friend WithEvents MenuItem17 As MenuItem
    Friend WithEvents MenuItem19 As MenuItem
    Friend WithEvents MenuItem20 As MenuItem
    Friend WithEvents Help_Dimensions As ContextMenuStrip
    Friend WithEvents Help_Results As ContextMenuStrip
    Friend WithEvents Help_geotechnical As ContextMenuStrip
    Friend WithEvents Help_Recommendations As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem30 As ToolStripMenuItem
End Class
