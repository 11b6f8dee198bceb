''' <summary>
''' Design files (.spd) and the last-session and default ini files: a version line, then one
''' shared value a line in the stored units (metres, MPa, radians). Numbers are written with Str
''' and read with Val, which do not depend on the machine's culture.
''' </summary>
Module datafile

    Const fileversion As String = "Pillar design 1"

    Public Sub WriteData(ByVal path As String)
        System.IO.File.WriteAllLines(path, New String() {fileversion, units, Str(Headingcent), Str(roomw), _
            Str(Xcutcent), Str(xcutw), Str(pheight), Str(benchheight), Str(cover), Str(LJspacing), _
            Str(ljdip), Str(ucs), Rtype, CStr(gotLJoint), CStr(gotbench), CStr(squarepilla), CStr(showabout)})
    End Sub

    ''' <summary>
    ''' Sets versioncheck to 1, and leaves the shared values as they are, for a file that is not in
    ''' this format; else reads the values and sets versioncheck to 0.
    ''' </summary>
    Public Sub GetData(ByVal path As String)
        Dim v() As String = System.IO.File.ReadAllLines(path)
        Dim flags(3) As Boolean
        versioncheck = 1
        If v.Length < 17 OrElse v(0) <> fileversion Then Exit Sub
        For i As Integer = 0 To 3
            If Not Boolean.TryParse(v(13 + i), flags(i)) Then Exit Sub
        Next
        units = v(1)
        Headingcent = Val(v(2))
        roomw = Val(v(3))
        Xcutcent = Val(v(4))
        xcutw = Val(v(5))
        pheight = Val(v(6))
        benchheight = Val(v(7))
        cover = Val(v(8))
        LJspacing = Val(v(9))
        ljdip = Val(v(10))
        ucs = Val(v(11))
        Rtype = v(12)
        gotLJoint = flags(0)
        gotbench = flags(1)
        squarepilla = flags(2)
        showabout = flags(3)
        versioncheck = 0
    End Sub

End Module
