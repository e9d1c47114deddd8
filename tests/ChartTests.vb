Imports Sparks

Public Class ChartTests
    Inherits ProgramTest

    ''' <summary>
    ''' Y Minimum, Maximum and Interval in that order, so one assertion checks the whole axis.
    ''' </summary>
    Private Shared Function Axis(screen As chartingvb) As Double()
        Dim y = screen.Chart1.ChartAreas(0).AxisY
        Return {y.Minimum, y.Maximum, y.Interval}
    End Function

    <Fact>
    Public Sub EachPeriodPlotsItsPoints()
        SetValue("chartbase", "usd")
        Dim screen As New chartingvb
        screen.Show()
        Dim periods = {screen.t_today, screen.t_7day, screen.t_1month, screen.t_3month, screen.t_1year, screen.t_all}
        Dim counts As New List(Of Integer)
        For Each period In periods
            ' Checking a period's button redraws the chart at once with a single series.
            period.Checked = True
            counts.Add(screen.Chart1.Series.Single().Points.Count)
        Next
        Assert.Equal({24, 7, 31, 92, 365, 600}, counts)
        Assert.Equal("All History", screen.Chart1.Titles(1).Text)
    End Sub

    <Fact>
    Public Sub EachBaseSetsItsAxisRangeAndIsKept()
        ' With no saved base the screen starts in USD, as the USD-sized axis below shows.
        SetValue("chartbase", Nothing)
        Dim screen As New chartingvb
        screen.Show()
        ' Over the last 7 days the stand-in's price runs from 0.0118 to 0.0123 USD.
        Assert.Equal({0.011, 0.014, 0.002}, Axis(screen))
        Assert.Equal("$0.0123", screen.Chart1.Series(0).Points.Last().Label)
        screen.base_eth.Checked = True
        Assert.Equal({270.0, 360.0, 20.0}, Axis(screen))
        screen.base_btc.Checked = True
        ' An Interval of 0 makes the chart stub fall back to a fifth of the range, here (170 −
        ' 140) / 5 = 6 satoshis.
        Assert.Equal({140.0, 170.0, 0.0}, Axis(screen))
        Assert.Equal("ETN - BTC", screen.Chart1.Titles(0).Text)
        ' The choice is saved in lower case and preselected by the next screen.
        Assert.Equal("btc", GetValue("chartbase"))
        Dim again As New chartingvb
        again.Show()
        Assert.True(again.base_btc.Checked)
        Assert.Equal("satoshis", again.Chart1.ChartAreas(0).AxisY.Title)
    End Sub

    <Fact>
    Public Sub PricesReadTheSameInACommaCulture()
        CommaCulture()
        SetValue("chartbase", "btc")
        Dim screen As New chartingvb
        screen.Show()
        Assert.Equal(7, screen.Chart1.Series(0).Points.Count)
        ' The same point count and BTC axis as in the invariant culture show that prices are
        ' parsed independently of the culture.
        Assert.Equal({140.0, 170.0, 0.0}, Axis(screen))
    End Sub
End Class
