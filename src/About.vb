''' <summary>
''' Closes the dialog either through Button1 or when an Escape key press reaches the form's KeyPress
''' handler.
''' </summary>
Public Class About

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub About_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Keys.Escape has the value 27, which is the same code as the Escape character that
        ' KeyPress reports, so the conversion can be compared with KeyChar.
        If e.KeyChar = Convert.ToChar(Keys.Escape) Then
            Me.Close()
        End If
    End Sub

End Class
