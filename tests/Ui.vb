''' <summary>
''' Starts the program's main window as the My application framework does and answers its modal
''' windows as a person would; each test closes every window it opened.
''' </summary>
Public MustInherit Class Ui
    Implements IDisposable

    Public Shared ReadOnly LastSession As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "S-Pillar", "SPillarLast.ini")

    ''' <summary>
    ''' Shows the default instance of Form2, which runs Form2_Load, after removing the last session
    ''' unless it is kept. loadOK is cleared as in a new process, where no design has loaded yet.
    ''' </summary>
    Public Shared Function Start(Optional ByVal keepLast As Boolean = False) As Form2
        If Not keepLast Then File.Delete(LastSession)
        loadOK = False
        Dim f As Form2 = My_xy_chart.My.MyProject.Forms.Form2
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Runs each action in turn on the next modal window that opens; the timer that does it is
    ''' returned so that a test can stop it before all have run.
    ''' </summary>
    Public Shared Function Answer(ByVal ParamArray acts() As Action(Of Form)) As Timer
        Dim queue As New Queue(Of Action(Of Form))(acts)
        Dim last As Form = Nothing
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each g As Form In Application.OpenForms
                                   If g.Modal AndAlso g IsNot last Then
                                       last = g
                                       If queue.Count = 1 Then t.Stop()
                                       queue.Dequeue()(g)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Types the text into the window's text or file name box, when given, and clicks the button.
    ''' </summary>
    Public Shared Function Press(ByVal caption As String, Optional ByVal text As String = Nothing) As Action(Of Form)
        Return Sub(g)
                   For Each c As Control In g.Controls
                       If text IsNot Nothing AndAlso (TypeOf c Is TextBox OrElse (TypeOf c Is ComboBox AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)) Then c.Text = text
                   Next
                   For Each c As Control In g.Controls
                       If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = caption Then
                           CType(c, Button).PerformClick()
                           Exit For
                       End If
                   Next
               End Sub
    End Function

    Public Shared Function IsOpen(Of T As Form)() As Boolean
        For Each g As Form In Application.OpenForms
            If TypeOf g Is T Then Return True
        Next
        Return False
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each g As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
            g.Close()
        Next
    End Sub

End Class
