Public Class Form6

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shows the chosen strength in the current units, psi for "Feet" and MPa otherwise. Unknown
    ''' and low strength both give 6400 psi or 44 MPa.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If RadioButton1.Checked Then
            If units = "Feet" Then
                ucs = 6400
                Rtype = "Unknown "
            Else
                ucs = 44
                Rtype = "Unknown "
            End If
        End If

        If RadioButton2.Checked Then
            If units = "Feet" Then
                ucs = 6400
                Rtype = "Low strength "
            Else
                ucs = 44
                Rtype = "Low strength "
            End If
        End If
        If RadioButton3.Checked Then
            If units = "Feet" Then
                ucs = 11900
            Else
                ucs = 82
                Rtype = "Moderate strength "
            End If

        End If
        If RadioButton4.Checked Then
            If units = "Feet" Then
                ucs = 22000
            Else
                ucs = 152
                Rtype = "Srong "
            End If
        End If

        ' Setting a Value outside the current range of NumericUpDown9 throws.
        Form2.NumericUpDown9.Value = ucs
        ' ucs is held in MPa, as Form2 reads it from NumericUpDown9, also when the value is unchanged.
        ucs = Form2.NumericUpDown9.Value / IIf(units = "Feet", 145, 1)

        Me.Close()
    End Sub

    ''' <summary>
    ''' Preselects an option from the stored ucs: above 130 picks high strength, above 70 moderate.
    ''' </summary>
    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ucs > 130 Then
            RadioButton4.Select()

            Exit Sub
        End If

        If ucs > 70 Then
            RadioButton3.Select()

            Exit Sub
        End If

        If Rtype = "Unknown " Then
            RadioButton1.Select()

            Exit Sub
        End If
        RadioButton2.Select()
    End Sub

    ''' <summary>
    ''' KeyPreview is set, so Escape closes the form whichever control has focus.
    ''' </summary>
    Private Sub Form6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Escape) Then
            Me.Close()

        End If

    End Sub

End Class
