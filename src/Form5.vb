Imports System.Windows.Forms.DataVisualization.Charting

Public Class Form5
    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Removes the designer's empty Series1 so only the mode series built in Chart() are shown.
        Chart1.Series.Clear()
        Chart()
    End Sub

    ''' <summary>
    ''' Builds one column series per mode column of GetData(), each with one point per band row.
    ''' </summary>
    Private Sub Chart()
        Dim ds As DataSet = GetData()
        Chart1.DataSource = ds
        For cnt As Integer = 1 To ds.Tables(0).Columns.Count - 1
            Dim colName As String = ds.Tables(0).Columns(cnt).ColumnName
            Chart1.Series.Add(colName)
            Chart1.Series.Item(colName).ChartType = DataVisualization.Charting.SeriesChartType.Column
            Chart1.Series.Item(colName).Label = "#VALY"
            Chart1.Series.Item(colName).Font = New Font("Arial", 8, FontStyle.Bold)
            ' The band names of the first column are the X axis.
            Chart1.Series.Item(colName).XValueMember = ds.Tables(0).Columns(0).ColumnName
            Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = False
            Chart1.ChartAreas(0).AxisX.MinorGrid.Enabled = False
            Chart1.Series.Item(colName).YValueMembers = colName
        Next
        Chart1.ChartAreas(0).AxisX.Title = "Band"
        Chart1.DataBind()
    End Sub

    Private Function GetData() As DataSet
        Dim ds As New DataSet
        Dim dt As New DataTable
        ' Column order must stay FT8, JT9, JT65, T10, because CheckBox1 to CheckBox4 map to
        ' indexes 1 to 4.
        dt.Columns.Add("Band", Type.GetType("System.String"))
        dt.Columns.Add("FT8", Type.GetType("System.Int32"))
        dt.Columns.Add("JT9", Type.GetType("System.Int32"))
        dt.Columns.Add("JT65", Type.GetType("System.Int32"))
        dt.Columns.Add("T10", Type.GetType("System.Int32"))
        ds.Tables.Add(dt)

        Dim bands() As String = {"160M", "80M", "40M", "30M", "20M", "17M", "15M", "12M", "10M", "6M"}
        Dim ft8() As Integer = {Form1.totalFT8_160, Form1.totalFT8_80, Form1.totalFT8_40, Form1.totalFT8_30, Form1.totalFT8_20, Form1.totalFT8_17, Form1.totalFT8_15, Form1.totalFT8_12, Form1.totalFT8_10, Form1.totalFT8_6}
        Dim jt9() As Integer = {Form1.totalJT9_160, Form1.totalJT9_80, Form1.totalJT9_40, Form1.totalJT9_30, Form1.totalJT9_20, Form1.totalJT9_17, Form1.totalJT9_15, Form1.totalJT9_12, Form1.totalJT9_10, Form1.totalJT9_6}
        Dim jt65() As Integer = {Form1.totalJT65_160, Form1.totalJT65_80, Form1.totalJT65_40, Form1.totalJT65_30, Form1.totalJT65_20, Form1.totalJT65_17, Form1.totalJT65_15, Form1.totalJT65_12, Form1.totalJT65_10, Form1.totalJT65_6}
        Dim t10() As Integer = {Form1.totalT10_160, Form1.totalT10_80, Form1.totalT10_40, Form1.totalT10_30, Form1.totalT10_20, Form1.totalT10_17, Form1.totalT10_15, Form1.totalT10_12, Form1.totalT10_10, Form1.totalT10_6}

        Dim dr As DataRow
        For b As Integer = 0 To bands.Length - 1
            dr = ds.Tables(0).NewRow
            dr(0) = bands(b)
            ' An unchecked mode leaves its cell DBNull, so it draws no column.
            If CheckBox1.Checked = True Then dr(1) = ft8(b)
            If CheckBox2.Checked = True Then dr(2) = jt9(b)
            If CheckBox3.Checked = True Then dr(3) = jt65(b)
            If CheckBox4.Checked = True Then dr(4) = t10(b)
            ds.Tables(0).Rows.Add(dr)
        Next

        Return ds
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Series names must be unique, so the old ones go before Chart() adds them again.
        Chart1.Series.Clear()
        Chart()
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub
End Class
