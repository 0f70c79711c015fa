' Draws a column chart comparing per-continent totals for four modes, read from fields on Form1.
' GetData builds a one-table DataSet whose first column holds continent codes and whose other four
' columns hold integer totals, filling a total only when its matching checkbox is ticked. Chart
' turns every column after the first into a column series plotted against the continent column,
' then binds the chart to that DataSet. The Load handler and Button1 both clear the existing
' series before calling Chart, so each rebuild reflects the current checkboxes and Form1 totals.
Imports System.Windows.Forms.DataVisualization.Charting

Public Class Form2
    Dim flagFT8 As Boolean
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clearing first leaves only the series that Chart creates from the data columns.
        Chart1.Series.Clear()
        Chart()
    End Sub

    Private Sub Chart()
        ' A fresh DataSet is built on every call, so the chart shows the checkbox states and Form1
        ' totals as they are right now.
        Dim ds As DataSet = GetData()
        'set datasource
        Chart1.DataSource = ds
        'get the list of columns
        For cnt As Integer = 1 To ds.Tables(0).Columns.Count - 1
            'Get a column name in dataset
            Dim colName As String = ds.Tables(0).Columns(cnt).ColumnName
            'set the name as a name of series
            Chart1.Series.Add(colName)

            ' Each data column becomes its own column series, so the modes stand side by side
            ' within each continent; with five columns the loop runs cnt 1 to 4, giving series
            ' FT8, JT9, JT65 and T10.
            Chart1.Series.Item(colName).ChartType = DataVisualization.Charting.SeriesChartType.Column
            ' #VALY is the chart keyword that prints each point's Y value as its label.
            Chart1.Series.Item(colName).Label = "#VALY"
            Chart1.Series.Item(colName).Font = New Font("Arial", 8, FontStyle.Bold)
            'set XValue member which is a value of the first column 
            'its means that values of the first column will be displayed on X axis in this case the category
            Chart1.Series.Item(colName).XValueMember = ds.Tables(0).Columns(0).ColumnName
            'set x grid false
            Chart1.ChartAreas(0).AxisX.MajorGrid.Enabled = False
            Chart1.ChartAreas(0).AxisX.MinorGrid.Enabled = False
            'set YValue means that values of the colName column will be displayed on Y axis 
            Chart1.Series.Item(colName).YValueMembers = colName
        Next
        Chart1.ChartAreas(0).AxisX.Title = "Continent"
        ' DataBind has to come after every series has its X and Y members set, because it reads
        ' the DataSource into points by those member names.
        Chart1.DataBind()
    End Sub

    Private Function GetData() As DataSet
        Dim ds As New DataSet
        Dim dt As New DataTable
        ' Column order matters: Chart takes column 0 as the X values and every later column as a
        ' series, so a column added here becomes another series.
        dt.Columns.Add("Continent", Type.GetType("System.String"))
        dt.Columns.Add("FT8", Type.GetType("System.Int32"))
        dt.Columns.Add("JT9", Type.GetType("System.Int32"))
        dt.Columns.Add("JT65", Type.GetType("System.Int32"))
        dt.Columns.Add("T10", Type.GetType("System.Int32"))
        ds.Tables.Add(dt)

        Dim dr As DataRow
        dr = ds.Tables(0).NewRow
        dr(0) = "AF"
        ' An unchecked box leaves that cell unset, so it stays DBNull rather than zero, yet Chart
        ' still creates the series for that column.
        If CheckBox1.Checked = True Then dr(1) = Form1.totalFT8AF
        If CheckBox2.Checked = True Then dr(2) = Form1.totalJT9AF
        If CheckBox3.Checked = True Then dr(3) = Form1.totalJT65AF
        If CheckBox4.Checked = True Then dr(4) = Form1.totalT10AF
        ds.Tables(0).Rows.Add(dr)
        dr = ds.Tables(0).NewRow
        dr(0) = "AN"
        If CheckBox1.Checked = True Then dr(1) = Form1.totalFT8AN
        If CheckBox2.Checked = True Then dr(2) = Form1.totalJT9AN
        If CheckBox3.Checked = True Then dr(3) = Form1.totalJT65AN
        If CheckBox4.Checked = True Then dr(4) = Form1.totalT10AN
        ds.Tables(0).Rows.Add(dr)
        dr = ds.Tables(0).NewRow
        dr(0) = "AS"
        If CheckBox1.Checked = True Then dr(1) = Form1.totalFT8AS
        If CheckBox2.Checked = True Then dr(2) = Form1.totalJT9AS
        If CheckBox3.Checked = True Then dr(3) = Form1.totalJT65AS
        If CheckBox4.Checked = True Then dr(4) = Form1.totalT10AS
        ds.Tables(0).Rows.Add(dr)
        dr = ds.Tables(0).NewRow
        dr(0) = "EU"
        If CheckBox1.Checked = True Then dr(1) = Form1.totalFT8EU
        If CheckBox2.Checked = True Then dr(2) = Form1.totalJT9EU
        If CheckBox3.Checked = True Then dr(3) = Form1.totalJT65EU
        If CheckBox4.Checked = True Then dr(4) = Form1.totalT10EU
        ds.Tables(0).Rows.Add(dr)
        dr = ds.Tables(0).NewRow
        dr(0) = "NA"
        If CheckBox1.Checked = True Then dr(1) = Form1.totalFT8NA
        If CheckBox2.Checked = True Then dr(2) = Form1.totalJT9NA
        If CheckBox3.Checked = True Then dr(3) = Form1.totalJT65NA
        If CheckBox4.Checked = True Then dr(4) = Form1.totalT10NA
        ds.Tables(0).Rows.Add(dr)
        dr = ds.Tables(0).NewRow
        dr(0) = "OC"
        If CheckBox1.Checked = True Then dr(1) = Form1.totalFT8OC
        If CheckBox2.Checked = True Then dr(2) = Form1.totalJT9OC
        If CheckBox3.Checked = True Then dr(3) = Form1.totalJT65OC
        If CheckBox4.Checked = True Then dr(4) = Form1.totalT10OC
        ds.Tables(0).Rows.Add(dr)
        dr = ds.Tables(0).NewRow
        dr(0) = "SA"
        If CheckBox1.Checked = True Then dr(1) = Form1.totalFT8SA
        If CheckBox2.Checked = True Then dr(2) = Form1.totalJT9SA
        If CheckBox3.Checked = True Then dr(3) = Form1.totalJT65SA
        If CheckBox4.Checked = True Then dr(4) = Form1.totalT10SA
        ds.Tables(0).Rows.Add(dr)

        Return ds
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Series names must be unique in the collection, so clearing first lets Chart add the same
        ' column names again.
        Chart1.Series.Clear()
        Chart()
    End Sub

    ''' <summary>
    ''' InitializeComponent creates Chart1, the checkboxes and Button1, which Load and GetData use.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
