' Tallies one already-parsed log record into running statistics held in Form1 fields, choosing a
' branch by strMode and, for the PSK variants, by strSubmode. Each branch raises the overall and
' per-mode record counters, and raises a matching LOTW counter when posQSL is nonzero. It also
' appends strDXCC to per-mode newline-joined lists only when the code is not already a whole line
' there, so each list's total counts distinct codes. FT8, JT9, JT65 and T10 also feed both the
' Digi_1 and Digi_2 aggregates, RTTY and the PSK submodes feed only Digi_2, and CW and SSB feed
' neither. The caller must set strMode, strSubmode, strDXCC, strCQZone and posQSL before each
' call.
Partial Public Class Form1

    ''' <summary>
    ''' Runs once per record and only accumulates, so calling it twice for the same record counts
    ''' that record twice. Nothing here resets the lists or totals; they grow until other code
    ''' clears them.
    ''' </summary>
    Private Sub Mode_CheckQSL()

        ' The branches are tested in order and the first match wins. The PSK branches test
        ' strSubmode, so a record reaches them only when strMode matched none of FT8, JT9, JT65,
        ' T10 or RTTY.
        If strMode = "FT8" Then
            ' TotalQSO is raised only inside a matching branch, so a record with an unlisted mode
            ' skips every per-mode count but still reaches the mixed tallies and totalRecord at
            ' the end.
            TotalQSO = TotalQSO + 1
            totalDigi_1 = totalDigi_1 + 1
            totalDigi_2 = totalDigi_2 + 1
            totalFT8 = totalFT8 + 1
            ' The LOTW record counter depends on posQSL alone and not on whether the country is
            ' new, so it counts every qualifying FT8 record.
            If posQSL <> 0 Then totalFT8LOTW = totalFT8LOTW + 1

            ' CQ zones are tracked only for FT8 records. The zone list uses the same whole-line
            ' lookup as the country lists, so totalFT8CQZ counts distinct strCQZone values.
            If (InStr(vbNewLine & strFT8CQZ, vbNewLine & strCQZone & vbNewLine) = 0) Then
                strFT8CQZ = strFT8CQZ & strCQZone & vbNewLine
                totalFT8CQZ = totalFT8CQZ + 1
            End If

            ' A country list is one newline-joined string, and InStr looks for the code as a whole
            ' line of it. For example, after a first FT8 record with strDXCC "291", strFT8DXCC
            ' is "291" & vbNewLine and totalFT8DXCC is 1. A second record with "291" leaves both
            ' unchanged.
            If (InStr(vbNewLine & strFT8DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strFT8DXCC = strFT8DXCC & strDXCC & vbNewLine
                totalFT8DXCC = totalFT8DXCC + 1
            End If
            ' The LOTW list is checked separately from the plain list. For example, a code first
            ' seen with posQSL = 0 enters strFT8DXCC only, and a later record for that code with a
            ' nonzero posQSL then adds it to strFT8DXCCLOTW. The plain total is left alone at that
            ' point because the code is already in the plain list.
            If (InStr(vbNewLine & strFT8DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strFT8DXCCLOTW = strFT8DXCCLOTW & strDXCC & vbNewLine
                totalFT8DXCCLOTW = totalFT8DXCCLOTW + 1
            End If
            ' Digi_1 lists are shared by FT8, JT9, JT65 and T10. A code already added from one of
            ' these modes is not counted again when it appears under another, so totalDigi_1DXCC
            ' counts distinct codes across the four.
            If (InStr(vbNewLine & strDigi_1DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strDigi_1DXCC = strDigi_1DXCC & strDXCC & vbNewLine
                totalDigi_1DXCC = totalDigi_1DXCC + 1
            End If
            If (InStr(vbNewLine & strDigi_1DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strDigi_1DXCCLOTW = strDigi_1DXCCLOTW & strDXCC & vbNewLine
                totalDigi_1DXCCLOTW = totalDigi_1DXCCLOTW + 1
            End If
            ' Digi_2 is the wider aggregate, fed by the four modes above plus RTTY and the PSK
            ' submodes, with the same cross-mode de-duplication.
            If (InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
            End If
        ElseIf strMode = "JT9" Then
            ' Each of the JT9, JT65 and T10 branches has the same shape as the FT8 branch, apart
            ' from the CQ zone tally. A change to one of these branches usually needs the same
            ' change in the others to keep the Digi totals consistent.
            TotalQSO = TotalQSO + 1
            totalDigi_1 = totalDigi_1 + 1
            totalDigi_2 = totalDigi_2 + 1
            totalJT9 = totalJT9 + 1
            If posQSL <> 0 Then totalJT9LOTW = totalJT9LOTW + 1
            If (InStr(vbNewLine & strJT9dxcc, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strJT9dxcc = strJT9dxcc & strDXCC & vbNewLine
                totalJT9DXCC = totalJT9DXCC + 1
            End If
            If (InStr(vbNewLine & strJT9dxccLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strJT9dxccLOTW = strJT9dxccLOTW & strDXCC & vbNewLine
                totalJT9DXCCLOTW = totalJT9DXCCLOTW + 1
            End If
            If (InStr(vbNewLine & strDigi_1DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strDigi_1DXCC = strDigi_1DXCC & strDXCC & vbNewLine
                totalDigi_1DXCC = totalDigi_1DXCC + 1
            End If
            If (InStr(vbNewLine & strDigi_1DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strDigi_1DXCCLOTW = strDigi_1DXCCLOTW & strDXCC & vbNewLine
                totalDigi_1DXCCLOTW = totalDigi_1DXCCLOTW + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
            End If
        ElseIf strMode = "JT65" Then
            TotalQSO = TotalQSO + 1
            totalDigi_1 = totalDigi_1 + 1
            totalDigi_2 = totalDigi_2 + 1
            totalJT65 = totalJT65 + 1
            If posQSL <> 0 Then totalJT65LOTW = totalJT65LOTW + 1
            If (InStr(vbNewLine & strJT65DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strJT65DXCC = strJT65DXCC & strDXCC & vbNewLine
                totalJT65DXCC = totalJT65DXCC + 1
            End If
            If (InStr(vbNewLine & strJT65DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strJT65DXCCLOTW = strJT65DXCCLOTW & strDXCC & vbNewLine
                totalJT65DXCCLOTW = totalJT65DXCCLOTW + 1
            End If
            If (InStr(vbNewLine & strDigi_1DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strDigi_1DXCC = strDigi_1DXCC & strDXCC & vbNewLine
                totalDigi_1DXCC = totalDigi_1DXCC + 1
            End If
            If (InStr(vbNewLine & strDigi_1DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strDigi_1DXCCLOTW = strDigi_1DXCCLOTW & strDXCC & vbNewLine
                totalDigi_1DXCCLOTW = totalDigi_1DXCCLOTW + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
            End If
        ElseIf strMode = "T10" Then
            TotalQSO = TotalQSO + 1
            totalDigi_1 = totalDigi_1 + 1
            totalDigi_2 = totalDigi_2 + 1
            totalT10 = totalT10 + 1
            If posQSL <> 0 Then totalT10LOTW = totalT10LOTW + 1
            If (InStr(vbNewLine & strT10DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strT10DXCC = strT10DXCC & strDXCC & vbNewLine
                totalT10DXCC = totalT10DXCC + 1
            End If
            If (InStr(vbNewLine & strT10DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strT10DXCCLOTW = strT10DXCCLOTW & strDXCC & vbNewLine
                totalT10DXCCLOTW = totalT10DXCCLOTW + 1
            End If
            If (InStr(vbNewLine & strDigi_1DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strDigi_1DXCC = strDigi_1DXCC & strDXCC & vbNewLine
                totalDigi_1DXCC = totalDigi_1DXCC + 1
            End If
            If (InStr(vbNewLine & strDigi_1DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strDigi_1DXCCLOTW = strDigi_1DXCCLOTW & strDXCC & vbNewLine
                totalDigi_1DXCCLOTW = totalDigi_1DXCCLOTW + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
            End If
        ElseIf strMode = "RTTY" Then
            ' RTTY does not touch totalDigi_1 or the Digi_1 lists, so Digi_1 totals can be smaller
            ' than Digi_2 totals.
            TotalQSO = TotalQSO + 1
            totalDigi_2 = totalDigi_2 + 1
            totalRTTY = totalRTTY + 1
            If posQSL <> 0 Then totalRTTYLOTW = totalRTTYLOTW + 1
            If (InStr(vbNewLine & strRTTYDXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strRTTYDXCC = strRTTYDXCC & strDXCC & vbNewLine
                totalRTTYDXCC = totalRTTYDXCC + 1
            End If
            If (InStr(vbNewLine & strRTTYDXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strRTTYDXCCLOTW = strRTTYDXCCLOTW & strDXCC & vbNewLine
                totalRTTYDXCCLOTW = totalRTTYDXCCLOTW + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
            End If
        ElseIf strSubmode = "PSK31" Then
            ' The PSK31, PSK63 and PSK125 branches each keep their own counters. A record whose
            ' strSubmode matches none of them falls through to the CW and SSB tests on strMode.
            TotalQSO = TotalQSO + 1
            totalDigi_2 = totalDigi_2 + 1
            totalPSK31 = totalPSK31 + 1
            If posQSL <> 0 Then totalPSK31LOTW = totalPSK31LOTW + 1
            If (InStr(vbNewLine & strPSK31DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strPSK31DXCC = strPSK31DXCC & strDXCC & vbNewLine
                totalPSK31DXCC = totalPSK31DXCC + 1
            End If
            If (InStr(vbNewLine & strPSK31DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strPSK31DXCCLOTW = strPSK31DXCCLOTW & strDXCC & vbNewLine
                totalPSK31DXCCLOTW = totalPSK31DXCCLOTW + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
            End If
        ElseIf strSubmode = "PSK63" Then
            TotalQSO = TotalQSO + 1
            totalDigi_2 = totalDigi_2 + 1
            totalPSK63 = totalPSK63 + 1
            If posQSL <> 0 Then totalPSK63LOTW = totalPSK63LOTW + 1
            If (InStr(vbNewLine & strPSK63DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strPSK63DXCC = strPSK63DXCC & strDXCC & vbNewLine
                totalPSK63DXCC = totalPSK63DXCC + 1
            End If
            If (InStr(vbNewLine & strPSK63DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strPSK63DXCCLOTW = strPSK63DXCCLOTW & strDXCC & vbNewLine
                totalPSK63DXCCLOTW = totalPSK63DXCCLOTW + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
            End If
        ElseIf strSubmode = "PSK125" Then
            TotalQSO = TotalQSO + 1
            totalDigi_2 = totalDigi_2 + 1
            totalPSK125 = totalPSK125 + 1
            If posQSL <> 0 Then totalPSK125LOTW = totalPSK125LOTW + 1
            If (InStr(vbNewLine & strPSK125DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strPSK125DXCC = strPSK125DXCC & strDXCC & vbNewLine
                totalPSK125DXCC = totalPSK125DXCC + 1
            End If
            If (InStr(vbNewLine & strPSK125DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strPSK125DXCCLOTW = strPSK125DXCCLOTW & strDXCC & vbNewLine
                totalPSK125DXCCLOTW = totalPSK125DXCCLOTW + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbNewLine
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If (InStr(vbNewLine & strDigi_2DXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbNewLine
                totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
            End If
        ElseIf strMode = "CW" Then
            ' CW and SSB keep only their own per-mode tallies and do not contribute to either Digi
            ' aggregate.
            TotalQSO = TotalQSO + 1
            totalCW = totalCW + 1
            If posQSL <> 0 Then totalCWLOTW = totalCWLOTW + 1
            If (InStr(vbNewLine & strCWDXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strCWDXCC = strCWDXCC & strDXCC & vbNewLine
                totalCWDXCC = totalCWDXCC + 1
            End If
            If (InStr(vbNewLine & strCWDXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strCWDXCCLOTW = strCWDXCCLOTW & strDXCC & vbNewLine
                totalCWDXCCLOTW = totalCWDXCCLOTW + 1
            End If
        ElseIf strMode = "SSB" Then
            TotalQSO = TotalQSO + 1
            totalSSB = totalSSB + 1
            If posQSL <> 0 Then totalSSBLOTW = totalSSBLOTW + 1
            If (InStr(vbNewLine & strSSBDXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
                strSSBDXCC = strSSBDXCC & strDXCC & vbNewLine
                totalSSBDXCC = totalSSBDXCC + 1
            End If
            If (InStr(vbNewLine & strSSBDXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
                strSSBDXCCLOTW = strSSBDXCCLOTW & strDXCC & vbNewLine
                totalSSBDXCCLOTW = totalSSBDXCCLOTW + 1
            End If
        End If

        ' The mixed list runs for every record, whichever branch ran or none. The newline prefix
        ' and suffix keep a code from matching inside a longer one: with strMixDXCC = "1291" &
        ' vbNewLine, searching for vbNewLine & "291" & vbNewLine finds nothing, so "291" is added
        ' as a separate entry. An empty strDXCC is added once as an empty line and is counted, and
        ' later empty codes then match that line.
        If (InStr(vbNewLine & strMixDXCC, vbNewLine & strDXCC & vbNewLine) = 0) Then
            strMixDXCC = strMixDXCC & strDXCC & vbNewLine
            totalMixDXCC = totalMixDXCC + 1
        End If
        ' Like the per-mode LOTW lists, this list receives a code on the first record with a
        ' nonzero posQSL, even if the plain mixed list already holds that code.
        If (InStr(vbNewLine & strMixDXCCLOTW, vbNewLine & strDXCC & vbNewLine) = 0 AndAlso posQSL <> 0) Then
            strMixDXCCLOTW = strMixDXCCLOTW & strDXCC & vbNewLine
            totalMixDXCCLOTW = totalMixDXCCLOTW + 1
        End If
        ' totalRecord counts every call, including records with unmatched modes, so it can exceed
        ' TotalQSO.
        totalRecord = totalRecord + 1
        ' Clears strLine so the next record starts from an empty buffer.
        strLine = ""
    End Sub

End Class
