''' <summary>
''' Shows a notice whose check box stores the inverse in the shared showabout flag, which WriteData
''' saves and GetData restores; Button1 or Escape closes it.
''' </summary>
Public Class RestrictionsForm

    Public Sub New()
        InitializeComponent()
        ' Starting from the inverse of showabout shows the box ticked when the flag is False.
        CheckBox1.Checked = Not showabout
    End Sub

    ''' <summary>
    ''' A ticked box keeps the form from opening at the next start.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        showabout = Not CheckBox1.Checked
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub RestrictionsForm_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Escape) Then
            Me.Close()
        End If
    End Sub

End Class
