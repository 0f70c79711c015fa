' Reloads the ADIF logbook named by FileName and rebuilds the worked and confirmed statistics
' shown on this form and on Form3, Form4 and Form6. Check first zeroes the shared counters,
' strings, lists and grid colours. It then reads the file line by line, joining lines into one
' record until "<EOR>", and pulls each field out by fixed character offsets into shared fields.
' Mode_WorkedContinentCheck, Mode_CheckQSLLOTW and CQZone_Check then run on that record, and
' FT8/JT9/JT65/T10 rows are added to data_table. Finally it sums the totals, writes them to labels
' and calls Show_DXCCList and ColorSet.
Partial Public Class Form1

    ''' <summary>
    ''' Can be run again on the same or another file, because every total below is rebuilt from
    ''' zero; the reset has to come before the read loop, or counts from an earlier run would carry
    ''' over.
    ''' </summary>
    Public Sub Check()
        Dim a As Integer

        ' Sets the first cell of rows 0 to 39 back to white in each of the five Form4 grids, so
        ' each grid needs at least 40 rows or Item throws.
        For a = 0 To 39
            Form4.DataGridView1.Item(0, a).Style.BackColor = Color.White
            Form4.DataGridView2.Item(0, a).Style.BackColor = Color.White
            Form4.DataGridView3.Item(0, a).Style.BackColor = Color.White
            Form4.DataGridView4.Item(0, a).Style.BackColor = Color.White
            Form4.DataGridView5.Item(0, a).Style.BackColor = Color.White
        Next

        ' Empties the worked QSO list, so a reload does not add its rows twice.
        data_table.Clear()

        ' These counters only grow while records are read, so each must be zero before the loop
        ' starts.
        TotalQSO = 0
        totalDXCC = 0
        DXCC = ""
        totalFT8 = 0
        totalJT9 = 0
        totalJT65 = 0
        totalT10 = 0
        totalRTTY = 0
        totalPSK31 = 0
        totalPSK63 = 0
        totalPSK125 = 0
        totalCW = 0
        totalSSB = 0
        totalSSTV = 0
        totalDigi_1 = 0
        totalDigi_2 = 0
        totalFT8LOTW = 0
        totalJT9LOTW = 0
        totalJT65LOTW = 0
        totalT10LOTW = 0
        totalRTTYLOTW = 0
        totalPSK31LOTW = 0
        totalPSK63LOTW = 0
        totalPSK125LOTW = 0
        totalCWLOTW = 0
        totalSSBLOTW = 0
        totalSSTVLOTW = 0
        totalDigi_1LOTW = 0
        totalDigi_2LOTW = 0
        totalFT8DXCC = 0
        totalJT9DXCC = 0
        totalJT65DXCC = 0
        totalT10DXCC = 0
        totalRTTYDXCC = 0
        totalPSK31DXCC = 0
        totalPSK63DXCC = 0
        totalPSK125DXCC = 0
        totalCWDXCC = 0
        totalSSBDXCC = 0
        totalSSTVDXCC = 0
        totalDigi_1DXCC = 0
        totalDigi_2DXCC = 0
        totalFT8DXCCLOTW = 0
        totalJT9DXCCLOTW = 0
        totalJT65DXCCLOTW = 0
        totalT10DXCCLOTW = 0
        totalRTTYDXCCLOTW = 0
        totalPSK31DXCCLOTW = 0
        totalPSK63DXCCLOTW = 0
        totalPSK125DXCCLOTW = 0
        totalCWDXCCLOTW = 0
        totalSSBDXCCLOTW = 0
        totalSSTVDXCCLOTW = 0
        totalDigi_1DXCCLOTW = 0
        totalDigi_2DXCCLOTW = 0
        totalMixDXCC = 0
        totalMixDXCCLOTW = 0
        totalFT8AF = 0
        totalFT8AN = 0
        totalFT8AS = 0
        totalFT8NA = 0
        totalFT8OC = 0
        totalFT8SA = 0

        strFT8DXCC = ""
        strFT8DXCCLOTW = ""
        strJT9dxcc = ""
        strJT9dxccLOTW = ""
        strJT65DXCC = ""
        strJT65DXCCLOTW = ""
        strT10DXCC = ""
        strT10DXCCLOTW = ""
        strDigi_1DXCC = ""
        strDigi_1DXCCLOTW = ""
        strRTTYDXCC = ""
        strRTTYDXCCLOTW = ""
        strPSK31DXCC = ""
        strPSK31DXCCLOTW = ""
        strPSK63DXCC = ""
        strPSK63DXCCLOTW = ""
        strPSK125DXCC = ""
        strPSK125DXCCLOTW = ""
        strDigi_2DXCC = ""
        strDigi_2DXCCLOTW = ""
        strCWDXCC = ""
        strCWDXCCLOTW = ""
        strSSBDXCC = ""
        strSSBDXCCLOTW = ""
        strSSTVDXCC = ""
        strSSTVDXCCLOTW = ""
        strMixDXCC = ""
        strMixDXCCLOTW = ""

        totalOther = 0
        strOther = ""
        totalQSO_LoTW = 0
        totalDXCC_LOTW = 0
        strDXCC_LOTW = ""

        totalRecord = 0

        totalFT8CQZ = 0
        totalFT8CQZLotw = 0
        strFT8CQZ = ""
        strFT8CQZLotw = ""
        totalJT9CQZ = 0
        totalJT9CQZLotw = 0
        strJT9CQZ = ""
        strJT9CQZLotw = ""
        totalJT65CQZ = 0
        totalJT65CQZLotw = 0
        strJT65CQZ = ""
        strJT65CQZLotw = ""
        totalT10CQZ = 0
        totalT10CQZLotw = 0
        strT10CQZ = ""
        strT10CQZLotw = ""
        totalDigi_1CQZ = 0
        totalDigi_1CQZLotw = 0
        strDigi_1CQZ = ""
        strDigi_1CQZLotw = ""

        totalFT8AF = 0
        totalFT8AN = 0
        totalFT8AS = 0
        totalFT8EU = 0
        totalFT8NA = 0
        totalFT8OC = 0
        totalFT8SA = 0
        totalJT65AF = 0
        totalJT65AN = 0
        totalJT65AS = 0
        totalJT65EU = 0
        totalJT65NA = 0
        totalJT65OC = 0
        totalJT65SA = 0
        totalJT9AF = 0
        totalJT9AN = 0
        totalJT9AS = 0
        totalJT9EU = 0
        totalJT9NA = 0
        totalJT9OC = 0
        totalJT9SA = 0
        totalT10AF = 0
        totalT10AN = 0
        totalT10AS = 0
        totalT10EU = 0
        totalT10NA = 0
        totalT10OC = 0
        totalT10SA = 0

        totalFT8_160 = 0
        totalFT8_80 = 0
        totalFT8_40 = 0
        totalFT8_30 = 0
        totalFT8_20 = 0
        totalFT8_17 = 0
        totalFT8_15 = 0
        totalFT8_12 = 0
        totalFT8_10 = 0
        totalFT8_6 = 0
        totalJT9_160 = 0
        totalJT9_80 = 0
        totalJT9_40 = 0
        totalJT9_30 = 0
        totalJT9_20 = 0
        totalJT9_17 = 0
        totalJT9_15 = 0
        totalJT9_12 = 0
        totalJT9_10 = 0
        totalJT9_6 = 0
        totalJT65_160 = 0
        totalJT65_80 = 0
        totalJT65_40 = 0
        totalJT65_30 = 0
        totalJT65_20 = 0
        totalJT65_17 = 0
        totalJT65_15 = 0
        totalJT65_12 = 0
        totalJT65_10 = 0
        totalJT65_6 = 0
        totalT10_160 = 0
        totalT10_80 = 0
        totalT10_40 = 0
        totalT10_30 = 0
        totalT10_20 = 0
        totalT10_17 = 0
        totalT10_15 = 0
        totalT10_12 = 0
        totalT10_10 = 0
        totalT10_6 = 0

        flagDXCC = False
        Form3.ListBox1.Items.Clear()
        Form3.ListBox2.Items.Clear()
        Form3.ListBox3.Items.Clear()
        Form3.ListBox4.Items.Clear()
        Form3.ListBox5.Items.Clear()

        ' m counts the rows added to data_table during this run.
        m = 0

        Try
            ' The logbook uses file number 1 until FileClose below; if it can't be opened, the
            ' user is told and nothing else is updated, though the totals have already been
            ' cleared.
            FileOpen(1, FileName, OpenMode.Input)
        Catch ex As Exception
            MsgBox("Logbook ADIF not found. Open correct Logbook ADIF.")
            Exit Sub
        End Try

        Do Until EOF(1) = True

            strTemp = LineInput(1)
            ' Upper-casing the whole line lets tag searches such as "<CALL:" match lower-case ADIF
            ' files, and it also upper-cases every value read.
            strTemp = strTemp.ToUpper
            ' Lines that don't start with "<" are skipped, so header text is ignored; a record
            ' spread over several lines is joined here until a line holding "<EOR>" completes it.
            If Strings.Left(strTemp, 1) = "<" Then
                If InStr(strTemp, "<EOR>") = 0 Then
                    strLine = strLine & strTemp
                Else
                    strLine = strLine & strTemp

                    ' InStr is 1-based and returns 0 when the tag is missing, so a record without
                    ' CALL is not counted at all.
                    posCall = InStr(strLine, "<CALL:")
                    posDXCC = InStr(strLine, "<DXCC:")
                    If posCall <> 0 Then
                        ' The length after "<CALL:" has one or two digits. For "<CALL:5>K1ABC" the
                        ' digit is at posCall+6, ">" is at posCall+7 and the call starts at
                        ' posCall+8. For "<CALL:10>" the ">" moves one place, so the value starts
                        ' at posCall+9.
                        If Mid(strLine, posCall + 7, 1) = ">" Then
                            lenCall = Val(Mid(strLine, posCall + 6, 1))
                            strCall = Mid(strLine, posCall + 8, lenCall)
                        Else
                            lenCall = Val(Mid(strLine, posCall + 6, 2))
                            strCall = Mid(strLine, posCall + 9, lenCall)
                        End If

                        posMode = InStr(strLine, "<MODE:")
                        ' Only a one-digit length is read here: "<MODE:3>FT8" gives the length at
                        ' posMode+6 and the value at posMode+8.
                        lenMode = Val(Mid(strLine, posMode + 6, 1))
                        strMode = Mid(strLine, posMode + 8, lenMode)
                        posSubmode = InStr(strLine, "<SUBMODE:")
                        ' "<SUBMODE:" is nine characters long, so its length digit is at +9 and
                        ' its value at +11.
                        lenSubmode = Val(Mid(strLine, posSubmode + 9, 1))
                        strSubmode = Mid(strLine, posSubmode + 11, lenSubmode)

                        posBand = InStr(strLine, "<BAND:")
                        lenBand = Val(Mid(strLine, posBand + 6, 1))
                        strBand = Mid(strLine, posBand + 8, lenBand)

                        posCQZone = InStr(strLine, "<CQZ:")
                        ' "<CQZ:" is five characters long; "<CQZ:2>14" gives length 2 and zone
                        ' "14", while "<CQZ:1>5" gives "5", which the next step pads to "05".
                        lenCQZone = Val(Mid(strLine, posCQZone + 5, 1))
                        strCQZone = Mid(strLine, posCQZone + 7, lenCQZone)

                        If Len(strCQZone) = 1 AndAlso strCQZone <> "0" Then 'Add "0" if CQ zone number is one order
                            strCQZone = "0" & strCQZone
                        End If

                        ' Only the form with length 2 is matched, and the two characters after the
                        ' eight-character tag are taken as the continent.
                        posCont = InStr(strLine, "<CONT:2>")
                        strCont = Mid(strLine, posCont + 8, 2)

                        ' A nonzero position means the record carries a "Y" receipt in the
                        ' one-character form; these values stay in shared fields for the checks
                        ' called below.
                        posLOTW = InStr(strLine, "<LOTW_QSL_RCVD:1>Y")
                        posQSL = InStr(strLine, "<QSL_RCVD:1>Y")

                        ' "<DXCC:3>291" gives lenDXCC 3 and strDXCC "291"; only a one-digit length
                        ' is read.
                        lenDXCC = Val(Mid(strLine, posDXCC + 6, 1))
                        strDXCC = Mid(strLine, posDXCC + 8, lenDXCC)


                        ' Pads DXCC numbers to three digits, e.g. "5" becomes "005" and "91"
                        ' becomes "091". "0" becomes "000" too, so no code is found inside another.
                        If lenDXCC = 1 Then 'Single digit DXCC number
                            strDXCC = "00" & strDXCC
                        ElseIf lenDXCC = 2 Then
                            strDXCC = "0" & strDXCC
                        End If
                        'Get date
                        posDate = InStr(strLine, "<QSO_DATE:8:D>")
                        ' "<QSO_DATE:8:D>" is 14 characters long; the eight digits YYYYMMDD after
                        ' it become "YYYY:MM:DD".
                        strDate = Mid(strLine, posDate + 14, 8)
                        strDate = Mid(strDate, 1, 4) & ":" & Mid(strDate, 5, 2) & ":" & Mid(strDate, 7, 2)
                        'Get time
                        posTime = InStr(strLine, "<TIME_ON:6>")
                        ' Only the first four digits of the six-digit TIME_ON are taken, so
                        ' seconds are dropped and HHMM becomes "HH:MM", joined to the date with
                        ' two spaces.
                        strTime = Mid(strLine, posTime + 11, 4)
                        strTime = Mid(strTime, 1, 2) & ":" & Mid(strTime, 3, 2)
                        strDate = strDate & "  " & strTime

                        ' These run only after every field of the record has been parsed, so any
                        ' of them that reads the shared fields sees this record's values.
                        Mode_WorkedContinentCheck()
                        Mode_CheckQSLLOTW()
                        ' CQZone_Check is skipped when the zone is "0" or when there is no CQZ
                        ' tag.
                        If Not (strCQZone = "0" Or strCQZone = "") Then 'CQZ "0" is not on the island, and "" is no CQZ tag
                            CQZone_Check()
                        End If

                        ' Only these four modes are listed in data_table, with strWC placed
                        ' between mode and date.
                        If strMode = "FT8" Or strMode = "JT9" Or strMode = "JT65" Or strMode = "T10" Then
                            data_table.Rows.Add(strCall, strBand, strMode, strWC, strDate)
                            m = m + 1
                            Form6.DataGridView1.DataSource = bs
                        End If
                    End If
                End If
            End If
        Loop


        FileClose(1)
        'Sum of mode
        totalDigi_1LOTW = totalFT8LOTW + totalJT9LOTW + totalJT65LOTW + totalT10LOTW
        ' The sums build on each other: with FT8 10, JT9 2 and JT65 and T10 at 0, Digi_1 is 12;
        ' adding RTTY 3 gives Digi_2 15; adding CW 4 and SSB 1 gives 20. SSTV is not part of this
        ' total.
        totalDigi_2LOTW = totalDigi_1LOTW + totalRTTYLOTW + totalPSK31LOTW + totalPSK63LOTW + totalPSK125LOTW
        totalQSO_LoTW = totalDigi_2LOTW + totalCWLOTW + totalSSBLOTW

        ' Str puts a leading space before non-negative numbers, so 12 and 5 appear as " 12 / 5".
        Label5.Text = Str(TotalQSO) & " /" & Str(totalQSO_LoTW)
        Label7.Text = Str(totalDXCC) & " /" & Str(totalDXCC_LOTW)

        Label12.Text = Str(totalFT8) & " /" & Str(totalFT8LOTW)
        Label14.Text = Str(totalJT9) & " /" & Str(totalJT9LOTW)
        Label16.Text = Str(totalJT65) & " /" & Str(totalJT65LOTW)
        Label53.Text = Str(totalT10) & " /" & Str(totalT10LOTW)
        Label63.Text = Str(totalRTTY) & " /" & Str(totalRTTYLOTW)
        Label64.Text = Str(totalPSK31) & " /" & Str(totalPSK31LOTW)
        Label65.Text = Str(totalPSK63) & " /" & Str(totalPSK63LOTW)
        Label66.Text = Str(totalPSK125) & " /" & Str(totalPSK125LOTW)
        Label67.Text = Str(totalCW) & " /" & Str(totalCWLOTW)
        Label10.Text = Str(totalSSB) & " /" & Str(totalSSBLOTW)
        Label32.Text = Str(totalSSTV) & " /" & Str(totalSSTVLOTW)
        Label8.Text = Str(totalDigi_1) & " /" & Str(totalDigi_1LOTW)
        Label20.Text = Str(totalDigi_2) & " /" & Str(totalDigi_2LOTW)
        Label54.Text = Str(totalFT8DXCC) & " /" & Str(totalFT8DXCCLOTW)
        Label55.Text = Str(totalJT9DXCC) & " /" & Str(totalJT9DXCCLOTW)
        Label56.Text = Str(totalJT65DXCC) & " /" & Str(totalJT65DXCCLOTW)
        Label57.Text = Str(totalT10DXCC) & " /" & Str(totalT10DXCCLOTW)
        Label68.Text = Str(totalRTTYDXCC) & " /" & Str(totalRTTYDXCCLOTW)
        Label69.Text = Str(totalPSK31DXCC) & " /" & Str(totalPSK31DXCCLOTW)
        Label70.Text = Str(totalPSK63DXCC) & " /" & Str(totalPSK63DXCCLOTW)
        Label71.Text = Str(totalPSK125DXCC) & " /" & Str(totalPSK125DXCCLOTW)
        Label72.Text = Str(totalCWDXCC) & " /" & Str(totalCWDXCCLOTW)
        Label18.Text = Str(totalSSBDXCC) & " /" & Str(totalSSBDXCCLOTW)
        Label33.Text = Str(totalSSTVDXCC) & " /" & Str(totalSSTVDXCCLOTW)
        Label19.Text = Str(totalDigi_1DXCC) & " /" & Str(totalDigi_1DXCCLOTW)
        Label21.Text = Str(totalDigi_2DXCC) & " /" & Str(totalDigi_2DXCCLOTW)
        Label7.Text = Str(totalMixDXCC) & " /" & Str(totalMixDXCCLOTW)

        Label29.Text = Str(totalRecord) & " records checked in " & FileTitle & ".  Confirmed check by QSL or LoTW"

        ' Shows the call, band, mode and date left from the last record parsed in the loop.
        Label26.Text = "Last QSO: " & strCall & " on " & strBand & " " & strMode & " on " & strDate
        ' The main form opens on the FT8 view: its DXCC strings fill the text boxes and Label25 is
        ' set to "FT8".
        TextBox1.Text = strFT8DXCC
        TextBox2.Text = strFT8DXCCLOTW
        Show_DXCCList()
        ListBox1.Visible = True
        Label25.Text = "FT8"
        Label25.Visible = True
        DataGridView1.Visible = True

        ' These Form4 labels put the confirmed count first and the worked count second, the
        ' reverse of the main form's labels.
        Form4.Label1.Text = Str(totalFT8CQZLotw) & " /" & Str(totalFT8CQZ)
        Form4.Label2.Text = Str(totalJT9CQZLotw) & " /" & Str(totalJT9CQZ)
        Form4.Label3.Text = Str(totalJT65CQZLotw) & " /" & Str(totalJT65CQZ)
        Form4.Label4.Text = Str(totalT10CQZLotw) & " /" & Str(totalT10CQZ)
        Form4.Label10.Text = Str(totalDigi_1CQZLotw) & " /" & Str(totalDigi_1CQZ)
        Form4.Label5.Text = "Confirmed/Worked CQ zone"
        If totalFT8 <> 0 Then
            ' "/" yields a Double in VB, so 45 confirmed of 60 gives 0.75, which "P1" shows as
            ' 75.0 % in the current culture's format. The zero check keeps 0/0 from printing NaN
            ' and shows "0" instead.
            Label34.Text = (totalFT8LOTW / totalFT8).ToString("P1")
        Else
            Label34.Text = "0"
        End If
        If totalJT9 <> 0 Then
            Label35.Text = (totalJT9LOTW / totalJT9).ToString("P1")
        Else
            Label35.Text = "0"
        End If

        If totalJT65 <> 0 Then
            Label36.Text = (totalJT65LOTW / totalJT65).ToString("P1")
        Else
            Label36.Text = "0"
        End If
        If totalT10 <> 0 Then
            Label37.Text = (totalT10LOTW / totalT10).ToString("P1")
        Else
            Label37.Text = "0"
        End If
        If totalDigi_1 <> 0 Then
            Label38.Text = (totalDigi_1LOTW / totalDigi_1).ToString("P1")
        Else
            Label38.Text = "0"
        End If

        If totalRTTY <> 0 Then
            Label39.Text = (totalRTTYLOTW / totalRTTY).ToString("P1")
        Else
            Label39.Text = "0"
        End If
        If totalPSK31 <> 0 Then
            Label40.Text = (totalPSK31LOTW / totalPSK31).ToString("P1")
        Else
            Label40.Text = "0"
        End If

        If totalPSK63 <> 0 Then
            Label41.Text = (totalPSK63LOTW / totalPSK63).ToString("P1")
        Else
            Label41.Text = "0"
        End If

        If totalPSK125 <> 0 Then
            Label42.Text = (totalPSK125LOTW / totalPSK125).ToString("P1")
        Else
            Label42.Text = "0"
        End If

        If totalDigi_2 <> 0 Then
            Label43.Text = (totalDigi_2LOTW / totalDigi_2).ToString("P1")
        Else
            Label43.Text = "0"
        End If
        If totalCW <> 0 Then
            Label44.Text = (totalCWLOTW / totalCW).ToString("P1")
        Else
            Label44.Text = "0"
        End If
        If totalSSB <> 0 Then
            Label45.Text = (totalSSBLOTW / totalSSB).ToString("P1")
        Else
            Label45.Text = "0"
        End If
        If totalSSTV <> 0 Then
            Label46.Text = (totalSSTVLOTW / totalSSTV).ToString("P1")
        Else
            Label46.Text = "0"
        End If
        ' The overall ratio compares the summed confirmations with TotalQSO under the same zero
        ' guard.
        If TotalQSO <> 0 Then
            Label47.Text = (totalQSO_LoTW / TotalQSO).ToString("P1")
        Else
            Label47.Text = "0"
        End If

        ' ColorSet runs last, after every counter and label has been set for this file.
        ColorSet()

    End Sub

End Class
