''' <summary>
''' Values shared by the forms. Lengths are held in metres, strength and stress in MPa and the
''' joint dip in radians; the forms convert them for display.
''' </summary>
Module globals

    Public units As String
    Public Rtype As String
    Public ucs As Double
    Public Headingcent, roomw, Xcutcent, xcutw, pheight, benchheight, cover, maxcover As Double
    Public LJspacing, ljdip, pwidth, plength, ftfac As Double
    Public GSIfac, MJfac, LJfac, LJfacBench As Double
    Public pstrength, pstress, pFOS, pstrengthbench, pstressbench, pFOSbench, Extract As Double
    Public showCaseHist, gotLJoint, gotbench, squarepilla, showabout, loadOK, gotsimresults As Boolean
    Public versioncheck As Integer
    Public chartBlankImage, chartCasehistImage As Image

    ' Warning (2) and recommendation (3) lines are held from index 1 to the line count; strArray
    ' holds the summary lines.
    Public strArray(200), strarray2(200), strarray3(200) As String
    Public linecount2, linecount3 As Integer

    Public Sub addline2(ByVal line As String)
        linecount2 += 1
        strarray2(linecount2) = line
    End Sub

    Public Sub addline3(ByVal line As String)
        linecount3 += 1
        strarray3(linecount3) = line
    End Sub

End Module
