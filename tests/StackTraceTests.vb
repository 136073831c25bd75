Public Class StackTraceTests
    ' The diagnostics job writes one frame of a trace in .NET's format.
    <Fact>
    Public Sub ExtractStackTraceLine_ReturnsTheFrameAskedForAndEmptyPastTheLast()
        Dim trace As String = "   at A.First()" & vbCrLf & "   at B.Second(Int32 x)" & vbCrLf & "   at C.Third()"
        Assert.Equal("at A.First()", QuateVia.modMain.ExtractStackTraceLine(0, trace))
        Assert.Equal("at B.Second(Int32 x)", QuateVia.modMain.ExtractStackTraceLine(1, trace))
        Assert.Equal(String.Empty, QuateVia.modMain.ExtractStackTraceLine(2, trace))
    End Sub
End Class
