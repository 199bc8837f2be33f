Imports UserControl

Public Class EditConfigTests

    <Fact>
    Public Sub EditConfig_TakesTheNumberBoxTimesCNTScaleAsCValue()
        ' With CNTScale = 10, a box value of 2.5 becomes CValue 25 and trackbar position 25. The
        ' change event fires once, and CView shows 2.5 followed by the unit.
        Dim ec As New EditConfig_ With {.CNTScale = 10, .CNumPoint = 1, .CNumIncrement = 0.1, .CNumMax = 6000, .CTrackMax = 60000, .CUnit = "s"}
        Dim changes As Integer
        AddHandler ec.CValueChange, Sub() changes += 1
        ec.Controls.OfType(Of NumericUpDown)().Single().Value = 2.5D
        Assert.Equal(25L, ec.CValue)
        Assert.Equal(25, ec.Controls.OfType(Of TrackBar)().Single().Value)
        Assert.Equal(1, changes)
        Assert.Equal("2.5s", ec.CView)
    End Sub

End Class
