Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>The continent and band charts, and closing the main window.</summary>
<Collection("Forms")>
Public Class ChartTests

    ''' <summary>
    ''' FT8 has two NA QSOs (20M and 80M) and one AS QSO on 20M, and JT9 has one EU QSO on 40M; both
    ''' charts' expected point strings follow from these six records.
    ''' </summary>
    Private Shared Function Log() As String
        Return WriteLog(
            Rec("K1ABC", "20M", "FT8", "291", "5", "NA", "01"),
            Rec("W2XYZ", "80M", "FT8", "291", "5", "NA", "02"),
            Rec("JA1XYZ", "20M", "FT8", "339", "25", "AS", "03"),
            Rec("DL1AA", "40M", "JT9", "230", "14", "EU", "04"),
            Rec("VK2AB", "15M", "JT65", "150", "30", "OC", "05"),
            Rec("ZS6AA", "6M", "T10", "462", "38", "AF", "06"))
    End Function

    ''' <summary>
    ''' Joins each point as label=value in point order, e.g. "AS=1 NA=2"; a series with no points
    ''' gives "".
    ''' </summary>
    Private Shared Function Values(s As Series) As String
        Return String.Join(" ", From p In s.Points Select p.AxisLabel & "=" & p.YValues(0))
    End Function

    ''' <summary>Draws, unchecks JT9 and redraws twice, then shows the form anew.</summary>
    Private Shared Sub CheckChart(getForm As Func(Of Form), ft8 As String, jt9 As String)
        Dim c = getForm()
        Dim chart = CType(c.Controls("Chart1"), Chart)
        Dim jt9Box = CType(c.Controls("CheckBox2"), CheckBox)
        Dim redraw = CType(c.Controls("Button1"), Button)
        Try
            ' Series come in the order of the table's mode columns, so the order is checked, not
            ' only the set.
            Assert.Equal({"FT8", "JT9", "JT65", "T10"}, From s In chart.Series Select s.Name)
            Assert.Equal(ft8, Values(chart.Series("FT8")))
            Assert.Equal(jt9, Values(chart.Series("JT9")))
            jt9Box.Checked = False
            ' The second click rebuilds from a chart that a redraw already built, not only from
            ' the one the form's load built.
            redraw.PerformClick()
            redraw.PerformClick()
            ' The JT9 series still exists, but its cells are DBNull, so DataBind makes no points
            ' for it.
            Assert.Empty(chart.Series("JT9").Points)
            Assert.Equal(ft8, Values(chart.Series("FT8")))
            ' Unchecking the box is expected to store the choice in the JT9 setting at once,
            ' before any close.
            Assert.False(JTSummary.My.MySettings.Default.JT9)
            c.Close()
            ' The form is closed and shown again through the menu, and the box must still be
            ' unchecked.
            c = getForm()
            Assert.False(CType(c.Controls("CheckBox2"), CheckBox).Checked)
        Finally
            ' JT9 is checked again on whichever form is current, so later tests start with the
            ' setting on.
            CType(c.Controls("CheckBox2"), CheckBox).Checked = True
            c.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ContinentChartShowsEachCheckedModePerContinent()
        Dim f = Start(Log())
        Try
            ' Each call clicks the menu item and returns the default Form2 instance, so CheckChart
            ' reopens the window the way the user does.
            CheckChart(Function()
                           f.ShowContinentChartToolStripMenuItem.PerformClick()
                           Return Forms.Form2
                       End Function,
                       "AF=0 AN=0 AS=1 EU=0 NA=2 OC=0 SA=0", "AF=0 AN=0 AS=0 EU=1 NA=0 OC=0 SA=0")
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub BandChartShowsEachCheckedModePerBand()
        Dim f = Start(Log())
        Try
            CheckChart(Function()
                           f.ShowBandChartToolStripMenuItem.PerformClick()
                           Return Forms.Form5
                       End Function,
                       "160M=0 80M=1 40M=0 30M=0 20M=2 17M=0 15M=0 12M=0 10M=0 6M=0",
                       "160M=0 80M=0 40M=1 30M=0 20M=0 17M=0 15M=0 12M=0 10M=0 6M=0")
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingTheMainWindowClosesTheOthers()
        Dim f = Start(Log())
        f.ShowContinentChartToolStripMenuItem.PerformClick()
        f.ShowBandChartToolStripMenuItem.PerformClick()
        f.ShowCQZoneToolStripMenuItem.PerformClick()
        f.ShowWorkedQSOToolStripMenuItem.PerformClick()
        Dim others As Form() = {Forms.Form2, Forms.Form5, Forms.Form4, Forms.Form6}
        Assert.All(others, Sub(o) Assert.True(o.Visible))
        ' With all four windows visible, closing the main window is expected to leave none of them
        ' visible.
        f.Close()
        Assert.All(others, Sub(o) Assert.False(o.Visible))
    End Sub

End Class
