' Holds the main form's handlers for opening an ADIF logbook, reloading it, showing or hiding the
' entity list and opening the chart and worked-QSO windows, plus a per-mode CQ zone tally and sort
' helpers. Opening a logbook stores the path in FileName and runs Check(). Button3 runs Check()
' again on that same file, then fills TextBox1 and TextBox2 from the per-mode strings for
' whichever mode label was showing. CQZone_Check reads the shared strMode, strCQZone, posQSL and
' posLOTW values, adds zones to space-separated strings with counters and colours rows of Form4's
' grids. The sort helpers only set the sort expression on data_table's default view, and closing
' this form also closes Form2, Form4, Form5 and Form6.
Partial Public Class Form1

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' FileName is empty until a logbook has been opened, so the button does nothing before
        ' then.
        If FileName = "" Then Exit Sub

        ' Check() sets Label25 to FT8, so the mode shown before the reload is put back after it.
        Dim strShown As String = Label25.Text
        Check()
        Label25.Text = strShown

        ' Each of the thirteen branches puts that mode's DXCC string in TextBox1 and its LOTW
        ' string in TextBox2, then shows the list, label and grid; a label matching none of them
        ' leaves the boxes and visibility as they were.
        If Label25.Text = "FT8" Then
            TextBox1.Text = strFT8DXCC
            TextBox2.Text = strFT8DXCCLOTW
            Show_DXCCList()
            ListBox1.Visible = True
            Label25.Text = "FT8"
            Label25.Visible = True
            DataGridView1.Visible = True
        ElseIf Label25.Text = "JT9" Then
            TextBox1.Text = strJT9dxcc
            TextBox2.Text = strJT9dxccLOTW
            Show_DXCCList()
            ListBox1.Visible = True
            Label25.Text = "JT9"
            Label25.Visible = True
            DataGridView1.Visible = True
        ElseIf Label25.Text = "JT65" Then
            TextBox1.Text = strJT65DXCC
            TextBox2.Text = strJT65DXCCLOTW
            Show_DXCCList()
            ListBox1.Visible = True
            Label25.Text = "JT65"
            Label25.Visible = True
            DataGridView1.Visible = True
        ElseIf Label25.Text = "T10" Then
            TextBox1.Text = strT10DXCC
            TextBox2.Text = strT10DXCCLOTW
            Show_DXCCList()
            ListBox1.Visible = True
            Label25.Text = "T10"
            Label25.Visible = True
            DataGridView1.Visible = True
        ElseIf Label25.Text = "Digi_1" Then
            TextBox1.Text = strDigi_1DXCC
            TextBox2.Text = strDigi_1DXCCLOTW
            Show_DXCCList()
            ListBox1.Visible = True
            Label25.Text = "Digi_1"
            Label25.Visible = True
            DataGridView1.Visible = True
        ElseIf Label25.Text = "RTTY" Then
            TextBox1.Text = strRTTYDXCC
            TextBox2.Text = strRTTYDXCCLOTW
            Show_DXCCList()
            ListBox1.Visible = True
            Label25.Text = "RTTY"
            Label25.Visible = True
            DataGridView1.Visible = True
        ElseIf Label25.Text = "PSK31" Then
            TextBox1.Text = strPSK31DXCC
            TextBox2.Text = strPSK31DXCCLOTW
            Show_DXCCList()
            ListBox1.Visible = True
            Label25.Text = "PSK31"
            Label25.Visible = True
            DataGridView1.Visible = True
        ElseIf Label25.Text = "PSK63" Then
            TextBox1.Text = strPSK63DXCC
            TextBox2.Text = strPSK63DXCCLOTW
            Show_DXCCList()
            ListBox1.Visible = True
            Label25.Text = "PSK63"
            Label25.Visible = True
            DataGridView1.Visible = True
        ElseIf Label25.Text = "PSK125" Then
            TextBox1.Text = strPSK125DXCC
            TextBox2.Text = strPSK125DXCCLOTW
            Show_DXCCList()
            ListBox1.Visible = True
            Label25.Text = "PSK125"
            Label25.Visible = True
            DataGridView1.Visible = True
        ElseIf Label25.Text = "Digi_2" Then
            TextBox1.Text = strDigi_2DXCC
            TextBox2.Text = strDigi_2DXCCLOTW
            Show_DXCCList()
            ListBox1.Visible = True
            Label25.Text = "Digi_2"
            Label25.Visible = True
            DataGridView1.Visible = True
        ElseIf Label25.Text = "CW" Then
            TextBox1.Text = strCWDXCC
            TextBox2.Text = strCWDXCCLOTW
            Show_DXCCList()
            ListBox1.Visible = True
            Label25.Text = "CW"
            Label25.Visible = True
            DataGridView1.Visible = True
        ElseIf Label25.Text = "SSB" Then
            TextBox1.Text = strSSBDXCC
            TextBox2.Text = strSSBDXCCLOTW
            Show_DXCCList()
            ListBox1.Visible = True
            Label25.Text = "SSB"
            Label25.Visible = True
            DataGridView1.Visible = True
        ElseIf Label25.Text = "Mix" Then
            TextBox1.Text = strMixDXCC
            TextBox2.Text = strMixDXCCLOTW
            Show_DXCCList()
            ListBox1.Visible = True
            Label25.Text = "Mix"
            Label25.Visible = True
            DataGridView1.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' A cancelled dialog exits before FileName changes, so Button3 still reloads the previously
    ''' opened file.
    ''' </summary>
    Private Sub OpenLogbookADIFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenLogbookADIFToolStripMenuItem.Click
        ' ADIFファイルを開く

        Dim ret As DialogResult = OpenFileDialog1.ShowDialog()
        If ret <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' The full path goes to FileName and TextBox4, the bare name to FileTitle and TextBox5,
        ' and only then is Check() run for the new file.
        FileName = OpenFileDialog1.FileName
        FileTitle = System.IO.Path.GetFileName(FileName)
        TextBox4.Text = FileName
        TextBox5.Text = FileTitle

        Check()

    End Sub

    ''' <summary>
    ''' Hides the same three controls that the Button3 branches make visible.
    ''' </summary>
    Private Sub HideEntityListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HideEntityListToolStripMenuItem.Click
        ListBox1.Visible = False
        Label25.Visible = False
        DataGridView1.Visible = False
    End Sub

    Private Sub Label29_Click(sender As Object, e As EventArgs) Handles Label29.Click

    End Sub

    Private Sub ShowContinentChartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowContinentChartToolStripMenuItem.Click
        Form2.Show()
    End Sub

    ''' <summary>
    ''' The other windows are closed here so they do not stay open once the main window is gone.
    ''' </summary>
    Private Sub Form1_Closed(sender As Object, e As EventArgs) Handles Me.Closed
        Form2.Close()
        Form4.Close()
        Form5.Close()
        Form6.Close()
    End Sub

    Private Sub ShowCQZoneToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowCQZoneToolStripMenuItem.Click
        Form4.Show()
    End Sub

    ''' <summary>
    ''' Tallies the current QSO's CQ zone for its own mode and for the combined Digi_1 set; only
    ''' FT8, JT9, JT65 and T10 are handled, and any other strMode changes nothing. The grid row is
    ''' the zone number minus one, so zone 5 colours row 4 of the mode's grid in Form4.
    ''' </summary>
    Private Sub CQZone_Check()
        '4/11/2023 CQ-Zone
        If strMode = "FT8" Then

            ' A zone not yet in the mode's list is appended with a trailing space and counted
            ' once; it turns orange only if the Lotw list lacks it, so a zone already green stays
            ' green.
            If InStr(strFT8CQZ, strCQZone) = 0 Then

                strFT8CQZ = strFT8CQZ & strCQZone & " "
                totalFT8CQZ += 1

                If InStr(strFT8CQZLotw, strCQZone) = 0 Then
                    ' Not entry, display orange
                    Form4.DataGridView1.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.Orange
                End If

            End If

            ' Digi_1 collects zones from FT8, JT9, JT65 and T10 together and is shown in
            ' DataGridView5, so the same zone may be new for the mode but already known to Digi_1.
            If InStr(strDigi_1CQZ, strCQZone) = 0 Then

                strDigi_1CQZ = strDigi_1CQZ & strCQZone & " "
                totalDigi_1CQZ += 1

                If InStr(strDigi_1CQZLotw, strCQZone) = 0 Then
                    ' Not entry, display orange
                    Form4.DataGridView5.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.Orange
                End If

            End If

            ' A non-zero posQSL or posLOTW counts as a confirmation; the zone then joins the Lotw
            ' list and turns light green, replacing the orange set just above within the same
            ' call.
            If posQSL <> 0 Or posLOTW <> 0 Then
                If InStr(strFT8CQZLotw, strCQZone) = 0 Then

                    strFT8CQZLotw = strFT8CQZLotw & strCQZone & " "
                    totalFT8CQZLotw += 1

                    Form4.DataGridView1.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.LightGreen

                End If

                If InStr(strDigi_1CQZLotw, strCQZone) = 0 Then

                    strDigi_1CQZLotw = strDigi_1CQZLotw & strCQZone & " "
                    totalDigi_1CQZLotw += 1

                    Form4.DataGridView5.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.LightGreen

                End If
            End If

            ' JT9
        ElseIf strMode = "JT9" Then

            ' JT9 follows the same steps as FT8, using the strJT9CQZ strings and DataGridView2 for
            ' its own colours.
            If InStr(strJT9CQZ, strCQZone) = 0 Then

                strJT9CQZ = strJT9CQZ & strCQZone & " "
                totalJT9CQZ += 1

                If InStr(strJT9CQZLotw, strCQZone) = 0 Then
                    ' Not entry, display orange
                    Form4.DataGridView2.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.Orange
                End If

            End If

            If InStr(strDigi_1CQZ, strCQZone) = 0 Then

                strDigi_1CQZ = strDigi_1CQZ & strCQZone & " "
                totalDigi_1CQZ += 1

                If InStr(strDigi_1CQZLotw, strCQZone) = 0 Then
                    ' Not entry, display orange
                    Form4.DataGridView5.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.Orange
                End If

            End If

            ' Confirmation for JT9 updates both the JT9 Lotw list and the shared Digi_1 Lotw list,
            ' each counted only the first time the zone appears.
            If posQSL <> 0 Or posLOTW <> 0 Then

                If InStr(strJT9CQZLotw, strCQZone) = 0 Then

                    strJT9CQZLotw = strJT9CQZLotw & strCQZone & " "
                    totalJT9CQZLotw += 1

                    Form4.DataGridView2.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.LightGreen
                End If

                If InStr(strDigi_1CQZLotw, strCQZone) = 0 Then

                    strDigi_1CQZLotw = strDigi_1CQZLotw & strCQZone & " "
                    totalDigi_1CQZLotw += 1

                    Form4.DataGridView5.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.LightGreen
                End If
            End If

            ' JT65
        ElseIf strMode = "JT65" Then

            ' JT65 repeats the pattern with the strJT65CQZ strings and DataGridView3.
            If InStr(strJT65CQZ, strCQZone) = 0 Then

                strJT65CQZ = strJT65CQZ & strCQZone & " "
                totalJT65CQZ += 1

                If InStr(strJT65CQZLotw, strCQZone) = 0 Then
                    ' Not entry, display orange
                    Form4.DataGridView3.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.Orange
                End If

            End If

            If InStr(strDigi_1CQZ, strCQZone) = 0 Then

                strDigi_1CQZ = strDigi_1CQZ & strCQZone & " "
                totalDigi_1CQZ += 1

                If InStr(strDigi_1CQZLotw, strCQZone) = 0 Then
                    ' Not entry, display orange
                    Form4.DataGridView5.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.Orange
                End If

            End If

            If posQSL <> 0 Or posLOTW <> 0 Then

                If InStr(strJT65CQZLotw, strCQZone) = 0 Then

                    strJT65CQZLotw = strJT65CQZLotw & strCQZone & " "
                    totalJT65CQZLotw += 1

                    Form4.DataGridView3.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.LightGreen
                End If

                If InStr(strDigi_1CQZLotw, strCQZone) = 0 Then

                    strDigi_1CQZLotw = strDigi_1CQZLotw & strCQZone & " "
                    totalDigi_1CQZLotw += 1

                    Form4.DataGridView5.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.LightGreen
                End If
            End If

            ' T10
        ElseIf strMode = "T10" Then

            ' T10 repeats the pattern with the strT10CQZ strings and DataGridView4.
            If InStr(strT10CQZ, strCQZone) = 0 Then

                strT10CQZ = strT10CQZ & strCQZone & " "
                totalT10CQZ += 1

                If InStr(strT10CQZLotw, strCQZone) = 0 Then
                    ' Not entry, display orange
                    Form4.DataGridView4.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.Orange
                End If

            End If

            If InStr(strDigi_1CQZ, strCQZone) = 0 Then

                strDigi_1CQZ = strDigi_1CQZ & strCQZone & " "
                totalDigi_1CQZ += 1

                If InStr(strDigi_1CQZLotw, strCQZone) = 0 Then
                    ' Not entry, display orange
                    Form4.DataGridView5.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.Orange
                End If

            End If

            ' As with the other modes, the Lotw counters rise only on a zone's first confirmation,
            ' so they never exceed the number of distinct zones appended.
            If posQSL <> 0 Or posLOTW <> 0 Then

                If InStr(strT10CQZLotw, strCQZone) = 0 Then

                    strT10CQZLotw = strT10CQZLotw & strCQZone & " "
                    totalT10CQZLotw += 1

                    Form4.DataGridView4.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.LightGreen
                End If

                If InStr(strDigi_1CQZLotw, strCQZone) = 0 Then

                    strDigi_1CQZLotw = strDigi_1CQZLotw & strCQZone & " "
                    totalDigi_1CQZLotw += 1

                    Form4.DataGridView5.Item(0, CInt(Val(strCQZone)) - 1).Style.BackColor = Color.LightGreen
                End If
            End If

        End If
    End Sub

    Private Sub ShowBandChartToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowBandChartToolStripMenuItem.Click
        Form5.Show()

    End Sub

    ''' <summary>
    ''' Sets Form6's help text, shows the form, then recolours its rows and clears the selection so
    ''' no row is highlighted over the colours.
    ''' </summary>
    Private Sub ShowWorkedQSOToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowWorkedQSOToolStripMenuItem.Click

        Form6.Label3.Text = "QSOs are initially sorted by QSO date.Click each button to re-sort. Confirmed" & vbCrLf &
"is checked by QSL or LoTW."

        Form6.Show()
        ColorSet()

        Form6.DataGridView1.ClearSelection()

    End Sub
    ''' <summary>
    ''' Colours the first five columns of every row in Form6's grid: light green when column 3 holds
    ''' "C", white otherwise. Both branches set every cell, so after a re-sort each row takes
    ''' colours from its own value rather than keeping those of the row that was there before.
    ''' </summary>
    Sub ColorSet()
        Dim r As Integer

        'LOTW colorを反映し直す
        For r = 0 To Form6.DataGridView1.Rows.Count - 1

            If Form6.DataGridView1.Item(3, r).Value = "C" Then

                Form6.DataGridView1.Item(0, r).Style.BackColor = Color.LightGreen
                Form6.DataGridView1.Item(1, r).Style.BackColor = Color.LightGreen
                Form6.DataGridView1.Item(2, r).Style.BackColor = Color.LightGreen
                Form6.DataGridView1.Item(3, r).Style.BackColor = Color.LightGreen
                Form6.DataGridView1.Item(4, r).Style.BackColor = Color.LightGreen
            Else
                Form6.DataGridView1.Item(0, r).Style.BackColor = Color.White
                Form6.DataGridView1.Item(1, r).Style.BackColor = Color.White
                Form6.DataGridView1.Item(2, r).Style.BackColor = Color.White
                Form6.DataGridView1.Item(3, r).Style.BackColor = Color.White
                Form6.DataGridView1.Item(4, r).Style.BackColor = Color.White
            End If
        Next
        ' Clearing the selection last keeps the default highlight of the first cell from hiding
        ' its colour.
        Form6.DataGridView1.ClearSelection()
    End Sub

#Region "sort logbook"
    ' SORT

    Sub Sort_Call()
        ' Setting DefaultView.Sort reorders any grid bound to that view without changing the order
        ' of rows in data_table itself.
        data_table.DefaultView.Sort = "Call"
    End Sub

    Sub Sort_Band()
        ' Rows in the same band are ordered by the QSO Date Time column, oldest first.
        data_table.DefaultView.Sort = "Band,QSO Date Time"
    End Sub
    Sub Sort_Mode()
        ' Rows with the same mode are ordered by QSO Date Time as the second key.
        data_table.DefaultView.Sort = "Mode,QSO Date Time"
    End Sub

    Sub Sort_WC()
        ' The column name contains a slash and is used as written in the sort string.
        data_table.DefaultView.Sort = "W/C"
    End Sub

    Sub Sort_DateASC()
        data_table.DefaultView.Sort = "QSO Date Time"
    End Sub

    Sub Sort_DateDSC()
        ' DESC puts the newest QSO first; Sort_DateASC uses no suffix because ascending is the
        ' default.
        data_table.DefaultView.Sort = "QSO Date Time DESC"
    End Sub
#End Region

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block lets the base class dispose even if disposing the components throws.
        Try
            ' components is only disposed when called with disposing True, not from finalization,
            ' and only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
