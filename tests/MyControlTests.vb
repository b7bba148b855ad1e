''' <summary>
''' Checks MyControl on its own. One test sets the slider and then the number box under scale 10,
''' expecting each to follow the other, one event per change, and a throw past the scaled maximum of
''' 600. The other traces the value label through the percentage style and the time style in seconds
''' and minutes.
''' </summary>
Public Class MyControlTests
    <Fact>
    Public Sub SliderAndNumberBoxStayInStepWithOneEventAChange()
        Dim c As New MyControl With {.CNTScale = 10, .CNumMax = 60, .CNumPoint = 1}
        Dim changes As Integer
        AddHandler c.myTrackBar1_ValueChange, Sub() changes += 1
        c.CTrackValue = 245
        Assert.Equal(24.5D, c.NumericUpDown1.Value)
        c.NumericUpDown1.Value = 12.3D
        Assert.Equal(123, c.CTrackValue)
        Assert.Equal(2, changes)
        Assert.ThrowsAny(Of ArgumentException)(Sub() c.CTrackValue = 601)
    End Sub

    <Fact>
    Public Sub ValueLabelShowsPercentOfBaseOrTime()
        Dim c As New MyControl With {.CNumMax = 7200, .CUnit_init = "V", .CViewStyle = MyControl.CVType.百分比显示}
        c.CTrackValue = 120
        c.CTrackValue_init = 24
        Assert.Equal("28.8V", c.Label_Value.Text)
        c.CTrackValue = 80
        Assert.Equal("19.2V", c.Label_Value.Text)
        c.CUnit = "s"
        c.CViewStyle = MyControl.CVType.显示时间
        c.CTrackValue = 90
        Assert.Equal("0:01:30", c.Label_Value.Text)
        c.CUnit = "min"
        Assert.Equal("1:30:00", c.Label_Value.Text)
    End Sub
End Class
