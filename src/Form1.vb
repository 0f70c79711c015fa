' Sets up the main window of a logbook summary tool when it loads. It shows start-up instructions,
' builds a five-column DataTable, binds it through a BindingSource to the grid on Form6 and
' formats that grid. It then numbers 40 rows in each of the five grids on Form4 and looks for
' Prefix.csv beside the executable. Check is called only when that file exists and TextBox4 holds
' a file name. The many form-level counters, positions and strings are shared by every method of
' the class and keep their values between calls; the Public ones can also be read from other
' forms. The order of steps matters: the grid is styled by column index only after its columns
' exist, and Check runs last, once every grid is ready.
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1

    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Public so other forms can reach the table directly. Its columns are added in Form1_Load, so
    ''' it has none before the form has loaded.
    ''' </summary>
    Public data_table As New DataTable("default_table")
    ''' <summary>
    ''' Sits between data_table and Form6's grid, so the grid shows whatever rows the table holds.
    ''' </summary>
    Public bs As New BindingSource

    ''' <summary>
    ''' Form-level working fields: they hold their values from one call to the next and are visible
    ''' to every method of Form1. Before any assignment, String fields are Nothing, numeric fields
    ''' are 0 and Boolean fields are False.
    ''' </summary>
    Dim strLine As String
    Dim FileName As String
    Dim FileTitle As String
    ''' <summary>
    ''' Declared Long rather than Integer, so this count can go past the 2,147,483,647 limit of
    ''' Integer.
    ''' </summary>
    Dim TotalQSO As Long
    Dim posDXCC As Integer
    Dim lenDXCC As Integer
    Dim strDXCC As String
    Dim DXCC As String
    Dim totalDXCC As Integer
    Dim posMode As Integer
    Dim lenMode As Integer
    Dim strMode As String
    Dim posSubmode As Integer
    Dim lenSubmode As Integer
    Dim strSubmode As String
    Dim totalFT8 As Integer
    Dim totalJT9 As Integer
    Dim totalJT65 As Integer
    Dim totalT10 As Integer
    Dim totalRTTY As Integer
    Dim totalPSK31 As Integer
    Dim totalPSK63 As Integer
    Dim totalPSK125 As Integer
    Dim totalCW As Integer
    Dim totalSSB As Integer
    Dim totalSSTV As Integer
    Dim totalDigi_1 As Integer
    Dim totalDigi_2 As Integer
    ''' <summary>
    ''' Long, like TotalQSO and totalRecord; the other mode totals are Integer.
    ''' </summary>
    Dim totalOther As Long
    Dim strOther As String
    Dim posCont As Integer
    Dim strCont As String
    Dim totalQSO_LoTW As Integer
    Dim strDXCC_LOTW As String
    Dim totalDXCC_LOTW As Integer
    Dim strLogs As String
    Dim posBand As Integer
    Dim lenBand As Integer
    Dim strBand As String
    Dim totalRecord As Long
    Dim posCall As Integer
    Dim lenCall As Integer
    Dim strCall As String
    Dim posCountry As Integer
    Dim lenCountry As Integer
    Dim strCountry As String
    Dim posLOTW As Integer
    Dim posQSL As Integer
    Dim flagConfirm As Boolean
    Dim totalCheck As Integer
    Dim flagShowDXCC As Boolean
    ''' <summary>
    ''' A loop counter kept at form level, so every method that uses j shares one variable; a method
    ''' that changes it also changes it for any caller that is part way through its own loop.
    ''' </summary>
    Dim j As Integer
    Dim flagDXCC As Boolean
    Dim strTemp As String
    Dim strTemp2 As String
    Dim FileNameCSV As String
    Dim strAppPath As String
    Dim strPrefix As String
    Dim flagCSVFile As Boolean
    Dim totalFT8LOTW As Integer
    Dim totalJT9LOTW As Integer
    Dim totalJT65LOTW As Integer
    Dim totalT10LOTW As Integer
    Dim totalRTTYLOTW As Integer
    Dim totalPSK31LOTW As Integer
    Dim totalPSK63LOTW As Integer
    Dim totalPSK125LOTW As Integer
    Dim totalCWLOTW As Integer
    Dim totalSSBLOTW As Integer
    Dim totalSSTVLOTW As Integer
    Dim totalDigi_1LOTW As Integer
    Dim totalDigi_2LOTW As Integer
    Dim strFT8DXCC As String
    Dim strJT9dxcc As String
    Dim strJT65DXCC As String
    Dim strT10DXCC As String
    Dim strRTTYDXCC As String
    Dim strPSK31DXCC As String
    Dim strPSK63DXCC As String
    Dim strPSK125DXCC As String
    Dim strCWDXCC As String
    Dim strSSBDXCC As String
    Dim strSSTVDXCC As String
    Dim strDigi_1DXCC As String
    Dim strDigi_2DXCC As String
    Dim strMixDXCC As String
    Dim strFT8DXCCLOTW As String
    Dim strJT9dxccLOTW As String
    Dim strJT65DXCCLOTW As String
    Dim strT10DXCCLOTW As String
    Dim strRTTYDXCCLOTW As String
    Dim strPSK31DXCCLOTW As String
    Dim strPSK63DXCCLOTW As String
    Dim strPSK125DXCCLOTW As String
    Dim strCWDXCCLOTW As String
    Dim strSSBDXCCLOTW As String
    Dim strSSTVDXCCLOTW As String
    Dim strDigi_1DXCCLOTW As String
    Dim strDigi_2DXCCLOTW As String
    Dim strMixDXCCLOTW As String
    Dim totalFT8DXCC As Integer
    Dim totalJT9DXCC As Integer
    Dim totalJT65DXCC As Integer
    Dim totalT10DXCC As Integer
    Dim totalRTTYDXCC As Integer
    Dim totalPSK31DXCC As Integer
    Dim totalPSK63DXCC As Integer
    Dim totalPSK125DXCC As Integer
    Dim totalCWDXCC As Integer
    Dim totalSSBDXCC As Integer
    Dim totalSSTVDXCC As Integer
    Dim totalDigi_1DXCC As Integer
    Dim totalDigi_2DXCC As Integer
    Dim totalMixDXCC As Integer
    Dim totalFT8DXCCLOTW As Integer
    Dim totalJT9DXCCLOTW As Integer
    Dim totalJT65DXCCLOTW As Integer
    Dim totalT10DXCCLOTW As Integer
    Dim totalRTTYDXCCLOTW As Integer
    Dim totalPSK31DXCCLOTW As Integer
    Dim totalPSK63DXCCLOTW As Integer
    Dim totalPSK125DXCCLOTW As Integer
    Dim totalCWDXCCLOTW As Integer
    Dim totalSSBDXCCLOTW As Integer
    Dim totalSSTVDXCCLOTW As Integer
    Dim totalDigi_1DXCCLOTW As Integer
    Dim totalDigi_2DXCCLOTW As Integer
    Dim totalMixDXCCLOTW As Integer
    Dim flagQSL As Boolean
    Dim flagLOTW As Boolean
    Dim posCQZone As Integer
    Dim lenCQZone As Integer
    Dim strCQZone As String
    Dim totalFT8CQZ As Integer
    Dim strFT8CQZ As String
    Dim totalJT9CQZ As Integer
    Dim strJT9CQZ As String
    Dim totalJT65CQZ As Integer
    Dim strJT65CQZ As String
    Dim totalT10CQZ As Integer
    Dim strT10CQZ As String
    Dim totalDigi_1CQZ As Integer
    Dim strDigi_1CQZ As String
    ''' <summary>
    ''' These totals, and the band totals further down, are Public, unlike most of the counters
    ''' above, so code outside Form1 can read them through the form instance.
    ''' </summary>
    Public totalFT8AN As Integer
    Public totalFT8AF As Integer
    Public totalFT8AS As Integer
    Public totalFT8EU As Integer
    Public totalFT8NA As Integer
    Public totalFT8OC As Integer
    Public totalFT8SA As Integer

    Public totalJT65AN As Integer
    Public totalJT65AF As Integer
    Public totalJT65AS As Integer
    Public totalJT65EU As Integer
    Public totalJT65NA As Integer
    Public totalJT65OC As Integer
    Public totalJT65SA As Integer

    Public totalJT9AN As Integer
    Public totalJT9AF As Integer
    Public totalJT9AS As Integer
    Public totalJT9EU As Integer
    Public totalJT9NA As Integer
    Public totalJT9OC As Integer
    Public totalJT9SA As Integer

    Public totalT10AN As Integer
    Public totalT10AF As Integer
    Public totalT10AS As Integer
    Public totalT10EU As Integer
    Public totalT10NA As Integer
    Public totalT10OC As Integer
    Public totalT10SA As Integer

    Dim posDate As Integer
    Dim strDate As String
    Dim posTime As Integer
    Dim strTime As String
    ''' <summary>
    ''' Form-level like j, so any method that uses it shares the same value.
    ''' </summary>
    Dim i As Integer
    Dim strFT8CQZLotw As String
    Dim totalFT8CQZLotw As Integer
    Dim strJT9CQZLotw As String
    Dim totalJT9CQZLotw As Integer
    Dim strJT65CQZLotw As String
    Dim totalJT65CQZLotw As Integer
    Dim strT10CQZLotw As String
    Dim totalT10CQZLotw As Integer
    Dim strDigi_1CQZLotw As String
    Dim totalDigi_1CQZLotw As Integer

    Public totalFT8_160 As Integer
    Public totalFT8_80 As Integer
    Public totalFT8_40 As Integer
    Public totalFT8_30 As Integer
    Public totalFT8_20 As Integer
    Public totalFT8_17 As Integer
    Public totalFT8_15 As Integer
    Public totalFT8_12 As Integer
    Public totalFT8_10 As Integer
    Public totalFT8_6 As Integer

    Public totalJT9_160 As Integer
    Public totalJT9_80 As Integer
    Public totalJT9_40 As Integer
    Public totalJT9_30 As Integer
    Public totalJT9_20 As Integer
    Public totalJT9_17 As Integer
    Public totalJT9_15 As Integer
    Public totalJT9_12 As Integer
    Public totalJT9_10 As Integer
    Public totalJT9_6 As Integer

    Public totalJT65_160 As Integer
    Public totalJT65_80 As Integer
    Public totalJT65_40 As Integer
    Public totalJT65_30 As Integer
    Public totalJT65_20 As Integer
    Public totalJT65_17 As Integer
    Public totalJT65_15 As Integer
    Public totalJT65_12 As Integer
    Public totalJT65_10 As Integer
    Public totalJT65_6 As Integer

    Public totalT10_160 As Integer
    Public totalT10_80 As Integer
    Public totalT10_40 As Integer
    Public totalT10_30 As Integer
    Public totalT10_20 As Integer
    Public totalT10_17 As Integer
    Public totalT10_15 As Integer
    Public totalT10_12 As Integer
    Public totalT10_10 As Integer
    Public totalT10_6 As Integer

    ''' <summary>
    ''' Public fields readable from other forms. strQSO is an unsized array and stays Nothing until
    ''' some code assigns or ReDims it.
    ''' </summary>
    Public strWC As String
    Public strQSO() As String
    ''' <summary>
    ''' Public Integers that start at 0; other forms can read and change them.
    ''' </summary>
    Public m As Integer
    Public n As Integer
    Public p As Integer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Controls created by InitializeComponent. WithEvents lets Handles clauses attach event
    ''' procedures to them.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenLogbookADIFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every control field above is
    ''' Nothing and any access to it would throw.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Label19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Runs once, when the form first loads. Several steps depend on earlier ones, so the order of
    ''' the blocks below should be kept.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One index per grid loop. Each loop keeps its own counter, and none of them touches the
        ' shared i or j.
        Dim idx, idx1, idx2, idx3, idx4 As Integer

        ' Starting text that tells the user how to begin. It is replaced further down if
        ' Prefix.csv is missing.
        Label29.Text = "Click Open Logbook ADIF in File menu to select your ADIF"
        ListBox1.Visible = False
        Label25.Visible = True
        Label25.Text = "Click orange box"


        ' The BindingSource is pointed at the table before any columns exist. It exposes the
        ' columns added next, and the grid is bound to it once they are all in place.
        bs.DataSource = data_table

        ' Each column is added with its name alone, so it holds strings. Their order fixes the
        ' indices 0 to 4 used in the With block below: Call 0, Band 1, Mode 2, W/C 3, QSO Date
        ' Time 4.
        data_table.Columns.Add("Call")
        data_table.Columns.Add("Band")
        data_table.Columns.Add("Mode")
        data_table.Columns.Add("W/C")
        data_table.Columns.Add("QSO Date Time")
        ' The grid is bound only once the table has its columns; bound before, it gets none.
        Form6.DataGridView1.DataSource = bs

        ' Reading Form6 through its default instance creates that form if it does not exist yet,
        ' so its grid is configured before the form is ever shown.
        With Form6.DataGridView1
            ' Widths follow the column order above: Call 100, Band 50, Mode 50, W/C 40 and QSO
            ' Date Time 120 pixels. Columns(4) needs all five bound columns to exist, or it
            ' throws.
            .Columns(0).Width = 100
            .Columns(1).Width = 50
            .Columns(2).Width = 50
            .Columns(3).Width = 40
            .Columns(4).Width = 120

            ' Clicking a header cannot re-sort the rows, so the grid keeps them in the order they
            ' were added to data_table.
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Centres the cell contents. The header cells are given the same alignment just below.
            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(3).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(4).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Users cannot edit the grid, so it changes only through data_table.
            .ReadOnly = True

        End With
        ' This is Form1's own grid, not the Form6 grid configured above.
        DataGridView1.Visible = True

        ' Like Form6, Form4 is reached through its default instance. Each of its five grids gets
        ' the same numbering.
        With Form4.DataGridView1
            ' Adds 39 rows, but the loop below writes to indices 0 through 39, which is 40 rows.
            ' Row 39 must therefore already exist from some other source, for example a new-row
            ' placeholder in the grid.
            .Rows.Add(39)
            For idx = 0 To 39
                ' Str puts a leading space before positive numbers, so idx 0 writes " 1" and idx
                ' 39 writes " 40".
                .Rows(idx).Cells(0).Value = Str(idx + 1)
            Next idx
        End With

        ' Same numbering as above, for the second grid.
        With Form4.DataGridView2
            .Rows.Add(39)
            For idx1 = 0 To 39
                .Rows(idx1).Cells(0).Value = Str(idx1 + 1)
            Next idx1
        End With

        ' Same numbering, for the third grid.
        With Form4.DataGridView3
            .Rows.Add(39)
            For idx2 = 0 To 39
                .Rows(idx2).Cells(0).Value = Str(idx2 + 1)
            Next idx2
        End With

        ' Same numbering, for the fourth grid.
        With Form4.DataGridView4
            .Rows.Add(39)
            For idx3 = 0 To 39
                .Rows(idx3).Cells(0).Value = Str(idx3 + 1)
            Next idx3
        End With

        ' Same numbering, for the fifth grid.
        With Form4.DataGridView5
            .Rows.Add(39)
            For idx4 = 0 To 39
                .Rows(idx4).Cells(0).Value = Str(idx4 + 1)
            Next idx4
        End With

        ' The path comes from the application's base directory, not the current working directory,
        ' so Prefix.csv has to sit next to the executable.
        strAppPath = System.AppDomain.CurrentDomain.BaseDirectory

        FileNameCSV = strAppPath + "\Prefix.csv"
        ' The existence of this file decides the rest of the load. When it is missing, Check is
        ' never called, even if TextBox4 already holds a file name.
        flagCSVFile = File.Exists(FileNameCSV)

        If flagCSVFile = False Then
            ' Shows a warning box and replaces the instruction label with a message. The form
            ' stays open.
            MessageBox.Show("Prefix.csv not found", "Warning")
            Label29.Text = "Prefix.csv not found. JTSummary does not work."
        Else

            ' Both values are copied from the text boxes as they stand at load time, whatever text
            ' they already hold.
            FileTitle = TextBox5.Text
            FileName = TextBox4.Text

            ' VB string comparison treats Nothing as equal to "", so an empty or unset TextBox4
            ' skips Check. Check runs last, after every grid has been set up.
            If FileName <> "" Then
                Check()
            End If
        End If

    End Sub


End Class
