''' <summary>
''' Checks Wave against fixed values: Soliton's celerity, length and period, and GetZ's surface
''' height as position and time change.
''' </summary>
Public Class WaveTests
    <Fact>
    Public Sub SolitonGivesCelerityLengthAndPeriod()
        Dim w As New Wave
        w.Soliton(2, 10)
        Assert.Equal(10.836, w.C, 3)
        Assert.Equal(49.058, w.L, 3)
        Assert.Equal(4.953, w.T, 3)
    End Sub

    <Fact>
    Public Sub GetZPeaksAtCrestAndMovesWithCelerity()
        Dim w As New Wave
        w.GetZ(10, 2, 10, 0, 0, 0, 0)
        Assert.Equal(2.0, w.retZ)
        ' At 300 the surface has fallen almost to zero.
        w.GetZ(10, 2, 10, 300, 0, 0, 0)
        Assert.True(w.retZ < 0.001)
        ' At time 3, the peak of 2 is found at -30, and no longer at 0.
        w.GetZ(10, 2, 10, -30, 0, 0, 3)
        Assert.Equal(2.0, w.retZ)
        w.GetZ(10, 2, 10, 0, 0, 0, 3)
        Assert.True(w.retZ < 2.0)
    End Sub
End Class
