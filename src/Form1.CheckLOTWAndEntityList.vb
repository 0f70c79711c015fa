' Tallies logged contacts by operating mode and shows, per mode, which DXCC entities have been
' worked and which have been confirmed (posLOTW non-zero). Mode_CheckLOTW runs once per record,
' reading the shared fields strMode, strSubmode, strDXCC, strCQZone and posLOTW, and updates count
' fields and newline-delimited strings that hold each distinct entity or zone once. Each label
' click handler copies one mode's worked and confirmed strings into TextBox1 and TextBox2 and then
' calls Show_DXCCList, which reads those two boxes, so the copy must come first. Show_DXCCList
' tags each entity as confirmed or worked, looks up its name in the CSV file at FileNameCSV, and
' fills a sorted, colour-coded grid. The two check boxes only copy their state into flagQSL and
' flagLOTW.
Partial Public Class Form1

#Region "集計"

    ''' <summary>
    ''' Adds the current record to the running totals. strMode picks the branch first, then
    ''' strSubmode for PSK variants, then strMode again for CW and SSB. Each branch increments its
    ''' mode count and, when posLOTW is non-zero, its confirmed count. It then adds strDXCC (and for
    ''' FT8 and JT9 also strCQZone) to the distinct-value strings of that mode and of the combined
    ''' groups it belongs to. The strDXCC, strCQZone and posLOTW fields must already hold this
    ''' record's values when it is called.
    ''' </summary>
    Private Sub Mode_CheckLOTW()

        ' The strings are compared exactly, so "ft8" or "FT8 " would fall through to the submode
        ' and CW/SSB checks instead of this branch.
        Select Case strMode
            Case "FT8"
                TotalQSO += 1

                ' FT8, JT9, JT65 and T10 count toward both Digi_1 and Digi_2; RTTY and the PSK
                ' submodes count only toward Digi_2.
                totalDigi_1 += 1
                totalDigi_2 += 1
                totalFT8 += 1
                ' A non-zero posLOTW marks the record as confirmed. Only its being non-zero is
                ' tested here, never its value.
                If posLOTW <> 0 Then
                    totalFT8LOTW += 1
                End If

                ' Checks whether the value is already in the list. The list is value-newline
                ' pairs, so adding a leading newline to the list and wrapping the value in
                ' newlines matches whole entries only. Example: the list "291" newline "5" newline
                ' is searched for newline "29" newline. There is no match, so 29 is added. A
                ' search for newline "5" newline matches, so the count stays the same. An empty
                ' list never matches, so the first value is always added.
                If InStr(vbNewLine & strFT8CQZ, vbNewLine & strCQZone & vbNewLine) = 0 Then
                    strFT8CQZ = strFT8CQZ & strCQZone & vbNewLine
                    totalFT8CQZ += 1
                End If

                ' The Digi_1 zone set is shared with the JT9 branch, so a zone first counted under
                ' FT8 is not counted again when it turns up under JT9.
                If InStr(vbNewLine & strDigi_1CQZ, vbNewLine & strCQZone & vbNewLine) = 0 Then
                    strDigi_1CQZ = strDigi_1CQZ & strCQZone & vbNewLine
                    totalDigi_1CQZ += 1
                End If

                If InStr(vbNewLine & strFT8DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                    strFT8DXCC = strFT8DXCC & strDXCC & vbNewLine
                    totalFT8DXCC += 1
                End If

                ' Adds the entity to the confirmed list only if it is absent and this record is
                ' confirmed. An entity first worked without confirmation and later confirmed is
                ' counted here at that later record. VB's And evaluates both sides, and both have
                ' no side effects, so the order of the test does not matter.
                If InStr(vbNewLine & strFT8DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                    strFT8DXCCLOTW = strFT8DXCCLOTW & strDXCC & vbNewLine
                    totalFT8DXCCLOTW += 1
                End If

                If InStr(vbNewLine & strDigi_1DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                    strDigi_1DXCC = strDigi_1DXCC & strDXCC & vbNewLine
                    totalDigi_1DXCC += 1
                End If

                If InStr(vbNewLine & strDigi_1DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                    strDigi_1DXCCLOTW = strDigi_1DXCCLOTW & strDXCC & vbNewLine
                    totalDigi_1DXCCLOTW += 1
                End If

                ' Every digital branch writes to the Digi_2 entity strings, so each entity is
                ' counted once across all of those modes.
                If InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                    strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                    totalDigi_2DXCC += 1
                End If

                If InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                    strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                    totalDigi_2DXCCLOTW += 1
                End If

            ' Same steps as FT8, using the JT9 strings and counters together with the shared
            ' Digi_1 and Digi_2 strings.
            Case "JT9"
                TotalQSO += 1

                totalDigi_1 += 1
                totalDigi_2 += 1
                totalJT9 += 1
                If posLOTW <> 0 Then
                    totalJT9LOTW += 1
                End If

                If InStr(vbNewLine & strJT9CQZ, vbNewLine & strCQZone & vbNewLine) = 0 Then
                    strJT9CQZ = strJT9CQZ & strCQZone & vbNewLine
                    totalJT9CQZ += 1
                End If

                If InStr(vbNewLine & strDigi_1CQZ, vbNewLine & strCQZone & vbNewLine) = 0 Then
                    strDigi_1CQZ = strDigi_1CQZ & strCQZone & vbNewLine
                    totalDigi_1CQZ += 1
                End If

                If InStr(vbNewLine & strJT9dxcc, vbNewLine & strDXCC & vbNewLine) = 0 Then
                    strJT9dxcc = strJT9dxcc & strDXCC & vbNewLine
                    totalJT9DXCC += 1
                End If

                If InStr(vbNewLine & strJT9dxccLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                    strJT9dxccLOTW = strJT9dxccLOTW & strDXCC & vbNewLine
                    totalJT9DXCCLOTW += 1
                End If

                If InStr(vbNewLine & strDigi_1DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                    strDigi_1DXCC = strDigi_1DXCC & strDXCC & vbNewLine
                    totalDigi_1DXCC += 1
                End If

                If InStr(vbNewLine & strDigi_1DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                    strDigi_1DXCCLOTW = strDigi_1DXCCLOTW & strDXCC & vbNewLine
                    totalDigi_1DXCCLOTW += 1
                End If


                If InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                    strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                    totalDigi_2DXCC += 1
                End If

                If InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                    strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                    totalDigi_2DXCCLOTW += 1
                End If


            ' JT65 tracks no CQ zones, neither its own nor Digi_1's. Only FT8 and JT9 contribute
            ' to strDigi_1CQZ.
            Case "JT65"
                TotalQSO += 1

                totalDigi_1 += 1
                totalDigi_2 += 1
                totalJT65 += 1
                If posLOTW <> 0 Then
                    totalJT65LOTW += 1
                End If

                If InStr(vbNewLine & strJT65DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                    strJT65DXCC = strJT65DXCC & strDXCC & vbNewLine
                    totalJT65DXCC += 1
                End If

                If InStr(vbNewLine & strJT65DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                    strJT65DXCCLOTW = strJT65DXCCLOTW & strDXCC & vbNewLine
                    totalJT65DXCCLOTW += 1
                End If


                If InStr(vbNewLine & strDigi_1DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                    strDigi_1DXCC = strDigi_1DXCC & strDXCC & vbNewLine
                    totalDigi_1DXCC += 1
                End If

                If InStr(vbNewLine & strDigi_1DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                    strDigi_1DXCCLOTW = strDigi_1DXCCLOTW & strDXCC & vbNewLine
                    totalDigi_1DXCCLOTW += 1
                End If

                If InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                    strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                    totalDigi_2DXCC += 1
                End If

                If InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                    strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                    totalDigi_2DXCCLOTW += 1
                End If


            ' Same steps as JT65, using the T10 strings and counters.
            Case "T10"
                TotalQSO += 1

                totalDigi_1 += 1
                totalDigi_2 += 1
                totalT10 += 1
                If posLOTW <> 0 Then
                    totalT10LOTW += 1
                End If

                If InStr(vbNewLine & strT10DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                    strT10DXCC = strT10DXCC & strDXCC & vbNewLine
                    totalT10DXCC += 1
                End If

                If InStr(vbNewLine & strT10DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                    strT10DXCCLOTW = strT10DXCCLOTW & strDXCC & vbNewLine
                    totalT10DXCCLOTW += 1
                End If


                If InStr(vbNewLine & strDigi_1DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                    strDigi_1DXCC = strDigi_1DXCC & strDXCC & vbNewLine
                    totalDigi_1DXCC += 1
                End If

                If InStr(vbNewLine & strDigi_1DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                    strDigi_1DXCCLOTW = strDigi_1DXCCLOTW & strDXCC & vbNewLine
                    totalDigi_1DXCCLOTW += 1
                End If

                If InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                    strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                    totalDigi_2DXCC += 1
                End If

                If InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                    strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                    totalDigi_2DXCCLOTW += 1
                End If

            ' RTTY adds to Digi_2 but not Digi_1: neither totalDigi_1 nor the Digi_1 entity
            ' strings change here.
            Case "RTTY"

                TotalQSO += 1

                totalDigi_2 += 1
                totalRTTY += 1
                If posLOTW <> 0 Then
                    totalRTTYLOTW += 1
                End If

                If InStr(vbNewLine & strRTTYDXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                    strRTTYDXCC = strRTTYDXCC & strDXCC & vbNewLine
                    totalRTTYDXCC += 1
                End If

                If InStr(vbNewLine & strRTTYDXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                    strRTTYDXCCLOTW = strRTTYDXCCLOTW & strDXCC & vbNewLine
                    totalRTTYDXCCLOTW += 1
                End If

                If InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                    strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                    totalDigi_2DXCC += 1
                End If

                If InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                    strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                    totalDigi_2DXCCLOTW += 1
                End If

            Case Else

                ' Modes not named above are classified by submode, so a record counts as PSK31,
                ' PSK63 or PSK125 whatever its strMode value is.
                Select Case strSubmode
                    Case "PSK31"

                        TotalQSO += 1

                        totalDigi_2 += 1
                        totalPSK31 += 1
                        If posLOTW <> 0 Then
                            totalPSK31LOTW += 1
                        End If

                        If InStr(vbNewLine & strPSK31DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                            strPSK31DXCC = strPSK31DXCC & strDXCC & vbNewLine
                            totalPSK31DXCC += 1
                        End If

                        If InStr(vbNewLine & strPSK31DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                            strPSK31DXCCLOTW = strPSK31DXCCLOTW & strDXCC & vbNewLine
                            totalPSK31DXCCLOTW += 1
                        End If

                        If InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                            strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                            totalDigi_2DXCC += 1
                        End If

                        If InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                            strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                            totalDigi_2DXCCLOTW += 1
                        End If

                    Case "PSK63"

                        TotalQSO += 1

                        totalDigi_2 += 1
                        totalPSK63 += 1
                        If posLOTW <> 0 Then
                            totalPSK63LOTW += 1
                        End If

                        If InStr(vbNewLine & strPSK63DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                            strPSK63DXCC = strPSK63DXCC & strDXCC & vbNewLine
                            totalPSK63DXCC += 1
                        End If

                        If InStr(vbNewLine & strPSK63DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                            strPSK63DXCCLOTW = strPSK63DXCCLOTW & strDXCC & vbNewLine
                            totalPSK63DXCCLOTW += 1
                        End If

                        If InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                            strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                            totalDigi_2DXCC += 1
                        End If

                        If InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                            strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                            totalDigi_2DXCCLOTW += 1
                        End If

                    Case "PSK125"

                        TotalQSO += 1

                        totalDigi_2 += 1
                        totalPSK125 += 1
                        If posLOTW <> 0 Then
                            totalPSK125LOTW += 1
                        End If

                        If InStr(vbNewLine & strPSK125DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                            strPSK125DXCC = strPSK125DXCC & strDXCC & vbNewLine
                            totalPSK125DXCC += 1
                        End If

                        If InStr(vbNewLine & strPSK125DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                            strPSK125DXCCLOTW = strPSK125DXCCLOTW & strDXCC & vbNewLine
                            totalPSK125DXCCLOTW += 1
                        End If

                        If InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                            strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                            totalDigi_2DXCC += 1
                        End If
                        If InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                            strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                            totalDigi_2DXCCLOTW += 1
                        End If

                    Case Else

                        ' CW and SSB are matched only after the submode check fails, and they add
                        ' to no digital group. A mode matching none of the cases changes no
                        ' per-mode counter and leaves TotalQSO unchanged, but still reaches the
                        ' combined entity lists and totalRecord below.
                        Select Case strMode
                            Case "CW"
                                TotalQSO += 1

                                totalCW += 1
                                If posLOTW <> 0 Then
                                    totalCWLOTW += 1
                                End If


                                If InStr(vbNewLine & strCWDXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                                    strCWDXCC = strCWDXCC & strDXCC & vbNewLine
                                    totalCWDXCC += 1
                                End If

                                If InStr(vbNewLine & strCWDXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                                    strCWDXCCLOTW = strCWDXCCLOTW & strDXCC & vbNewLine
                                    totalCWDXCCLOTW += 1
                                End If

                            Case "SSB"
                                TotalQSO += 1

                                totalSSB += 1
                                If posLOTW <> 0 Then
                                    totalSSBLOTW += 1
                                End If


                                If InStr(vbNewLine & strSSBDXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
                                    strSSBDXCC = strSSBDXCC & strDXCC & vbNewLine
                                    totalSSBDXCC += 1
                                End If

                                If InStr(vbNewLine & strSSBDXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
                                    strSSBDXCCLOTW = strSSBDXCCLOTW & strDXCC & vbNewLine
                                    totalSSBDXCCLOTW += 1
                                End If
                        End Select
                End Select
        End Select


        ' Runs for every record whatever its mode, so the combined list can hold entities that no
        ' per-mode list contains.
        If InStr(vbNewLine & strMixDXCC, vbNewLine & strDXCC & vbNewLine) = 0 Then
            strMixDXCC = strMixDXCC & strDXCC & vbNewLine
            totalMixDXCC += 1
        End If

        If InStr(vbNewLine & strMixDXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 And posLOTW <> 0 Then
            strMixDXCCLOTW = strMixDXCCLOTW & strDXCC & vbNewLine
            totalMixDXCCLOTW += 1

        End If

        ' totalRecord counts every call, while TotalQSO counts only records whose mode or submode
        ' matched a case above. The gap between them is the number of records with unmatched
        ' modes.
        totalRecord += 1
        ' Clears strLine so the next record starts empty.
        strLine = ""

    End Sub
#End Region

    ''' <summary>
    ''' Each label handler follows the same pattern: load one mode's worked and confirmed strings
    ''' into the two hidden inputs, build the grid, then show the list, caption and grid. Label25's
    ''' caption names the mode being shown.
    ''' </summary>
    Private Sub Label56_Click(sender As Object, e As EventArgs) Handles Label56.Click

        TextBox1.Text = strJT65DXCC
        TextBox2.Text = strJT65DXCCLOTW

        ' Must follow the two TextBox assignments, because Show_DXCCList reads TextBox1 and
        ' TextBox2 rather than taking parameters.
        Show_DXCCList()

        ListBox1.Visible = True
        Label25.Text = "JT65"
        Label25.Visible = True
        DataGridView1.Visible = True

    End Sub

    Private Sub Label54_Click(sender As Object, e As EventArgs) Handles Label54.Click


        TextBox1.Text = strFT8DXCC
        TextBox2.Text = strFT8DXCCLOTW

        Show_DXCCList()

        ListBox1.Visible = True
        Label25.Text = "FT8"
        Label25.Visible = True
        DataGridView1.Visible = True

    End Sub

    Private Sub Label55_Click(sender As Object, e As EventArgs) Handles Label55.Click

        TextBox1.Text = strJT9dxcc
        TextBox2.Text = strJT9dxccLOTW
        Show_DXCCList()

        ListBox1.Visible = True
        Label25.Text = "JT9"
        Label25.Visible = True
        DataGridView1.Visible = True
    End Sub


    Private Sub Label57_Click(sender As Object, e As EventArgs) Handles Label57.Click

        TextBox1.Text = strT10DXCC
        TextBox2.Text = strT10DXCCLOTW

        Show_DXCCList()

        ListBox1.Visible = True
        Label25.Text = "T10"
        Label25.Visible = True
        DataGridView1.Visible = True
    End Sub

    ''' <summary>
    ''' Digi_1 combines FT8, JT9, JT65 and T10, as built in Mode_CheckLOTW.
    ''' </summary>
    Private Sub Label19_Click_1(sender As Object, e As EventArgs) Handles Label19.Click

        TextBox1.Text = strDigi_1DXCC
        TextBox2.Text = strDigi_1DXCCLOTW

        Show_DXCCList()

        ListBox1.Visible = True
        Label25.Text = "Digi_1"
        Label25.Visible = True
        DataGridView1.Visible = True

    End Sub

    Private Sub Label68_Click(sender As Object, e As EventArgs) Handles Label68.Click

        TextBox1.Text = strRTTYDXCC
        TextBox2.Text = strRTTYDXCCLOTW

        Show_DXCCList()

        ListBox1.Visible = True
        Label25.Text = "RTTY"
        Label25.Visible = True
        DataGridView1.Visible = True
    End Sub

    Private Sub Label69_Click(sender As Object, e As EventArgs) Handles Label69.Click


        TextBox1.Text = strPSK31DXCC
        TextBox2.Text = strPSK31DXCCLOTW

        Show_DXCCList()

        ListBox1.Visible = True
        Label25.Text = "PSK31"
        Label25.Visible = True
        DataGridView1.Visible = True
    End Sub

    Private Sub Label70_Click(sender As Object, e As EventArgs) Handles Label70.Click


        TextBox1.Text = strPSK63DXCC
        TextBox2.Text = strPSK63DXCCLOTW

        Show_DXCCList()

        ListBox1.Visible = True
        Label25.Text = "PSK63"
        Label25.Visible = True
        DataGridView1.Visible = True

    End Sub

    Private Sub Label71_Click(sender As Object, e As EventArgs) Handles Label71.Click


        TextBox1.Text = strPSK125DXCC
        TextBox2.Text = strPSK125DXCCLOTW

        Show_DXCCList()

        ListBox1.Visible = True
        Label25.Text = "PSK125"
        Label25.Visible = True
        DataGridView1.Visible = True

    End Sub

    ''' <summary>
    ''' Digi_2 combines all the digital modes, including RTTY and the three PSK submodes.
    ''' </summary>
    Private Sub Label21_Click(sender As Object, e As EventArgs) Handles Label21.Click


        TextBox1.Text = strDigi_2DXCC
        TextBox2.Text = strDigi_2DXCCLOTW

        Show_DXCCList()

        ListBox1.Visible = True
        Label25.Text = "Digi_2"
        Label25.Visible = True
        DataGridView1.Visible = True
    End Sub

    Private Sub Label72_Click(sender As Object, e As EventArgs) Handles Label72.Click

        TextBox1.Text = strCWDXCC
        TextBox2.Text = strCWDXCCLOTW

        Show_DXCCList()

        ListBox1.Visible = True
        Label25.Text = "CW"
        Label25.Visible = True
        DataGridView1.Visible = True
    End Sub

    Private Sub Label18_Click(sender As Object, e As EventArgs) Handles Label18.Click


        TextBox1.Text = strSSBDXCC
        TextBox2.Text = strSSBDXCCLOTW

        Show_DXCCList()

        ListBox1.Visible = True
        Label25.Text = "SSB"
        Label25.Visible = True
        DataGridView1.Visible = True


    End Sub


    ''' <summary>
    ''' Turns the worked list in TextBox1 into grid rows of status and name. Rows found in TextBox2
    ''' get "C", the rest "W", and each entity code is replaced by the name from FileNameCSV when
    ''' one is found. The rows are then sorted by name and coloured.
    ''' </summary>
    Private Sub Show_DXCCList()

        ' Clears earlier results so that switching modes does not mix rows. ListBox1 is cleared
        ' here and only made visible by the callers.
        ListBox1.Items.Clear()
        DataGridView1.Rows.Clear()
        TextBox3.Text = ""

        ' Blank lines, such as the one after the final trailing newline, are skipped.
        For Each item As String In TextBox1.Lines
            If item <> "" Then
                ' This is a plain substring test on the whole TextBox2 text, not the delimited
                ' whole-entry match used in Mode_CheckLOTW.
                If InStr(TextBox2.Text, item) <> 0 Then
                    item = "C," & item
                Else
                    item = "W," & item
                End If
                ' TextBox3 holds the tagged lines, such as "C,291", as the input to the name
                ' lookup below.
                TextBox3.Text = TextBox3.Text & item & vbNewLine
            End If
        Next

        Dim dxcc() As String
        Dim prefixRow() As String
        For Each item As String In TextBox3.Lines
            If item <> "" Then

                ' The first field is the C/W tag and the second is the entity code, which is
                ' replaced by a name when the lookup succeeds.
                dxcc = item.Split(",")

                ' The CSV file is reopened for each entry so the scan restarts from the first
                ' line. The time taken is about entries times file lines. File number 2 must not
                ' be open elsewhere when this runs.
                FileOpen(2, FileNameCSV, OpenMode.Input)

                While Not EOF(2)

                    strTemp2 = LineInput(2)
                    prefixRow = strTemp2.Split(",")

                    ' The first CSV line whose first field equals the code supplies the name in
                    ' its second field. Any line read before the match must have at least two
                    ' fields. If nothing matches, the code stays as it is, and the grey colouring
                    ' below relies on this.
                    If dxcc(1) = prefixRow(0) Then
                        dxcc(1) = prefixRow(1)
                        Exit While
                    End If
                End While

                FileClose(2)

                ' Columns are tag, then name or unresolved code.
                DataGridView1.Rows.Add(dxcc(0), dxcc(1))

            End If
            dxcc(0) = ""
            dxcc(1) = ""
        Next

        ' Sorts on the second column as text, so names come out alphabetically. Unresolved numeric
        ' codes sort as strings, where "100" comes before "29".
        DataGridView1.Sort(DataGridView1.Columns(1), ComponentModel.ListSortDirection.Ascending)

        For j = 0 To DataGridView1.Rows.Count - 1
            ' Green marks confirmed entities.
            If DataGridView1(0, j).Value = "C" Then
                DataGridView1(0, j).Style.BackColor = Drawing.Color.LightGreen
                DataGridView1(1, j).Style.BackColor = Drawing.Color.LightGreen
            End If
            ' A numeric value in the second column means the lookup found no name. This test runs
            ' after the green one, so grey overrides green for an unresolved confirmed entity.
            If IsNumeric(DataGridView1(1, j).Value) Then
                DataGridView1(0, j).Style.BackColor = Drawing.Color.LightGray
                DataGridView1(1, j).Style.BackColor = Drawing.Color.LightGray
            End If

        Next

        ' Clears the default selection so the first row's highlight does not hide its colour.
        DataGridView1.ClearSelection()
        DataGridView1.Columns("Column1").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns("Column1").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns("Column2").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView1.Columns("Column2").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)

    End Sub


    ''' <summary>
    ''' Copies the check box state into flagQSL and does nothing else.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged

        If CheckBox1.Checked = True Then
            flagQSL = True
        Else
            flagQSL = False
        End If

    End Sub

    ''' <summary>
    ''' Copies the check box state into flagLOTW and does nothing else.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged

        If CheckBox2.Checked = True Then
            flagLOTW = True
        Else
            flagLOTW = False
        End If

    End Sub

    ''' <summary>
    ''' Shows the combined list built after the mode dispatch in Mode_CheckLOTW, covering every
    ''' record, including those with unmatched modes.
    ''' </summary>
    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click

        TextBox1.Text = strMixDXCC
        TextBox2.Text = strMixDXCCLOTW

        Show_DXCCList()
        ListBox1.Visible = True
        Label25.Text = "Mix"
        Label25.Visible = True
        DataGridView1.Visible = True
    End Sub


End Class
