' Tallies one logged contact at a time into per-mode statistics held in Form1's shared fields. A
' single routine reads the current record's mode or submode, its entity code and two confirmation
' markers. It then raises the matching mode counters and confirmed counters, and grows the worked
' and confirmed entity lists with their counts. The digital modes also feed two grouped totals,
' and every record feeds a mixed-mode entity list and a record counter. The routine keeps no state
' of its own and only increments or appends, so those fields must be filled for a record before
' each call and reset before a fresh count.
Partial Public Class Form1

    ''' <summary>
    ''' Expects strMode, strSubmode, strDXCC, posQSL and posLOTW to already describe the current
    ''' record; nothing is returned, and all results land in the Form1 fields it increments and
    ''' appends to. For example, take an FT8 record with strDXCC "ABC" and posLOTW 5, whose entity
    ''' is in no list yet. It adds 1 to TotalQSO, totalDigi_1, totalDigi_2, totalFT8 and
    ''' totalFT8LOTW, and sets strWC to "C". It also appends "ABC" plus CRLF to the FT8, Digi_1,
    ''' Digi_2 and mixed lists, both worked and confirmed, raising each list's count by 1.
    ''' </summary>
    Private Sub Mode_CheckQSLLOTW()
        ' Branches are tested top to bottom and only the first match runs. FT8, JT9, JT65, T10 and
        ' RTTY are matched on strMode, so a record with one of those modes never reaches the PSK
        ' submode tests.
        If strMode = "FT8" Then
            TotalQSO = TotalQSO + 1
            totalDigi_1 = totalDigi_1 + 1
            totalDigi_2 = totalDigi_2 + 1
            totalFT8 = totalFT8 + 1
            ' A record counts as confirmed when either marker is nonzero. The same test gates
            ' every confirmed counter and list below, so changing it in one place only would make
            ' the per-mode confirmed counts disagree with the confirmed entity lists.
            If posQSL <> 0 Or posLOTW <> 0 Then
                totalFT8LOTW = totalFT8LOTW + 1
                ' strWC is the W/C of the worked QSO list, which holds FT8, JT9, JT65 and T10.
                strWC = "C"
            Else : strWC = "W"
            End If

            ' InStr returning 0 means the entity text is absent, so each entity is appended once,
            ' CRLF-terminated. The count rises only on that first append, which keeps totalFT8DXCC
            ' equal to the number of lines this routine has added to strFT8DXCC. The test is a
            ' plain substring search: with the list holding "ABC" plus CRLF, an strDXCC of "AB" is
            ' found at position 1 and is not added.
            If InStr(strFT8DXCC, strDXCC) = 0 Then
                strFT8DXCC = strFT8DXCC & strDXCC & vbCrLf
                totalFT8DXCC = totalFT8DXCC + 1
            End If
            ' The presence test wraps the confirmation test, so an entity first logged unconfirmed
            ' stays out of the confirmed list until a later confirmed record for it arrives. The
            ' final confirmed count therefore does not depend on the order in which records are
            ' processed.
            If InStr(strFT8DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strFT8DXCCLOTW = strFT8DXCCLOTW & strDXCC & vbCrLf
                    totalFT8DXCCLOTW = totalFT8DXCCLOTW + 1
                End If
            End If
            ' Digi_1 gathers FT8, JT9, JT65 and T10 only, so these same steps repeat in each of
            ' those four branches. An entity worked in two of those modes still enters
            ' strDigi_1DXCC once.
            If InStr(strDigi_1DXCC, strDXCC) = 0 Then
                strDigi_1DXCC = strDigi_1DXCC & strDXCC & vbCrLf
                totalDigi_1DXCC = totalDigi_1DXCC + 1
            End If
            If InStr(strDigi_1DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strDigi_1DXCCLOTW = strDigi_1DXCCLOTW & strDXCC & vbCrLf
                    totalDigi_1DXCCLOTW = totalDigi_1DXCCLOTW + 1
                End If
            End If
            ' Digi_2 is the wider group: the four modes of Digi_1 plus RTTY, PSK31, PSK63 and
            ' PSK125, each of whose branches repeats these two steps.
            If InStr(strDigi_2DXCC, strDXCC) = 0 Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbCrLf
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If InStr(strDigi_2DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbCrLf
                    totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
                End If
            End If

        ElseIf strMode = "JT9" Then
            ' Same steps as FT8, applied to the JT9 counters and lists, including the strWC
            ' marking and both digital groups.
            TotalQSO = TotalQSO + 1
            totalDigi_1 = totalDigi_1 + 1
            totalDigi_2 = totalDigi_2 + 1
            totalJT9 = totalJT9 + 1
            If posQSL <> 0 Or posLOTW <> 0 Then
                totalJT9LOTW = totalJT9LOTW + 1
                strWC = "C"
            Else : strWC = "W"
            End If

            If InStr(strJT9dxcc, strDXCC) = 0 Then
                strJT9dxcc = strJT9dxcc & strDXCC & vbCrLf
                totalJT9DXCC = totalJT9DXCC + 1
            End If
            If InStr(strJT9dxccLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strJT9dxccLOTW = strJT9dxccLOTW & strDXCC & vbCrLf
                    totalJT9DXCCLOTW = totalJT9DXCCLOTW + 1
                End If
            End If
            If InStr(strDigi_1DXCC, strDXCC) = 0 Then
                strDigi_1DXCC = strDigi_1DXCC & strDXCC & vbCrLf
                totalDigi_1DXCC = totalDigi_1DXCC + 1
            End If
            If InStr(strDigi_1DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strDigi_1DXCCLOTW = strDigi_1DXCCLOTW & strDXCC & vbCrLf
                    totalDigi_1DXCCLOTW = totalDigi_1DXCCLOTW + 1
                End If
            End If
            If InStr(strDigi_2DXCC, strDXCC) = 0 Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbCrLf
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If InStr(strDigi_2DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbCrLf
                    totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
                End If
            End If

        ElseIf strMode = "JT65" Then
            ' Same steps as FT8, applied to the JT65 counters and lists and both digital groups.
            TotalQSO = TotalQSO + 1
            totalDigi_1 = totalDigi_1 + 1
            totalDigi_2 = totalDigi_2 + 1
            totalJT65 = totalJT65 + 1
            If posQSL <> 0 Or posLOTW <> 0 Then
                totalJT65LOTW = totalJT65LOTW + 1
                strWC = "C"
            Else : strWC = "W"
            End If
            If InStr(strJT65DXCC, strDXCC) = 0 Then
                strJT65DXCC = strJT65DXCC & strDXCC & vbCrLf
                totalJT65DXCC = totalJT65DXCC + 1
            End If
            If InStr(strJT65DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strJT65DXCCLOTW = strJT65DXCCLOTW & strDXCC & vbCrLf
                    totalJT65DXCCLOTW = totalJT65DXCCLOTW + 1
                End If
            End If
            If InStr(strDigi_1DXCC, strDXCC) = 0 Then
                strDigi_1DXCC = strDigi_1DXCC & strDXCC & vbCrLf
                totalDigi_1DXCC = totalDigi_1DXCC + 1
            End If
            If InStr(strDigi_1DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strDigi_1DXCCLOTW = strDigi_1DXCCLOTW & strDXCC & vbCrLf
                    totalDigi_1DXCCLOTW = totalDigi_1DXCCLOTW + 1
                End If
            End If
            If InStr(strDigi_2DXCC, strDXCC) = 0 Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbCrLf
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If InStr(strDigi_2DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbCrLf
                    totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
                End If
            End If

        ElseIf strMode = "T10" Then
            ' Same steps as FT8, applied to the T10 counters and lists; this is the last branch
            ' that sets strWC.
            TotalQSO = TotalQSO + 1
            totalDigi_1 = totalDigi_1 + 1
            totalDigi_2 = totalDigi_2 + 1
            totalT10 = totalT10 + 1
            If posQSL <> 0 Or posLOTW <> 0 Then
                totalT10LOTW = totalT10LOTW + 1
                strWC = "C"
            Else : strWC = "W"
            End If

            If InStr(strT10DXCC, strDXCC) = 0 Then
                strT10DXCC = strT10DXCC & strDXCC & vbCrLf
                totalT10DXCC = totalT10DXCC + 1
            End If
            If InStr(strT10DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strT10DXCCLOTW = strT10DXCCLOTW & strDXCC & vbCrLf
                    totalT10DXCCLOTW = totalT10DXCCLOTW + 1
                End If
            End If
            If InStr(strDigi_1DXCC, strDXCC) = 0 Then
                strDigi_1DXCC = strDigi_1DXCC & strDXCC & vbCrLf
                totalDigi_1DXCC = totalDigi_1DXCC + 1
            End If
            If InStr(strDigi_1DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strDigi_1DXCCLOTW = strDigi_1DXCCLOTW & strDXCC & vbCrLf
                    totalDigi_1DXCCLOTW = totalDigi_1DXCCLOTW + 1
                End If
            End If
            If InStr(strDigi_2DXCC, strDXCC) = 0 Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbCrLf
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If InStr(strDigi_2DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbCrLf
                    totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
                End If
            End If

        ElseIf strMode = "RTTY" Then
            ' RTTY counts toward Digi_2 but not Digi_1. Unlike the four branches above, it leaves
            ' strWC at whatever value an earlier record set.
            TotalQSO = TotalQSO + 1
            totalDigi_2 = totalDigi_2 + 1
            totalRTTY = totalRTTY + 1
            If posQSL <> 0 Or posLOTW <> 0 Then
                totalRTTYLOTW = totalRTTYLOTW + 1
            End If
            If InStr(strRTTYDXCC, strDXCC) = 0 Then
                strRTTYDXCC = strRTTYDXCC & strDXCC & vbCrLf
                totalRTTYDXCC = totalRTTYDXCC + 1
            End If
            If InStr(strRTTYDXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strRTTYDXCCLOTW = strRTTYDXCCLOTW & strDXCC & vbCrLf
                    totalRTTYDXCCLOTW = totalRTTYDXCCLOTW + 1
                End If

            End If
            If InStr(strDigi_2DXCC, strDXCC) = 0 Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbCrLf
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If InStr(strDigi_2DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbCrLf
                    totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
                End If
            End If

        ElseIf strSubmode = "PSK31" Then
            ' The three PSK branches test strSubmode rather than strMode. They sit before the CW,
            ' SSB and SSTV tests, so a record whose submode is PSK31, PSK63 or PSK125 is counted
            ' here even if its strMode is one of those three.
            TotalQSO = TotalQSO + 1
            totalDigi_2 = totalDigi_2 + 1
            totalPSK31 = totalPSK31 + 1
            If posQSL <> 0 Or posLOTW <> 0 Then
                totalPSK31LOTW = totalPSK31LOTW + 1
            End If
            If InStr(strPSK31DXCC, strDXCC) = 0 Then
                strPSK31DXCC = strPSK31DXCC & strDXCC & vbCrLf
                totalPSK31DXCC = totalPSK31DXCC + 1
            End If
            If InStr(strPSK31DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strPSK31DXCCLOTW = strPSK31DXCCLOTW & strDXCC & vbCrLf
                    totalPSK31DXCCLOTW = totalPSK31DXCCLOTW + 1
                End If
            End If
            If InStr(strDigi_2DXCC, strDXCC) = 0 Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbCrLf
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If InStr(strDigi_2DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbCrLf
                    totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
                End If
            End If

        ElseIf strSubmode = "PSK63" Then
            ' Same pattern as PSK31, feeding the PSK63 counters and lists and Digi_2.
            TotalQSO = TotalQSO + 1
            totalDigi_2 = totalDigi_2 + 1
            totalPSK63 = totalPSK63 + 1
            If posQSL <> 0 Or posLOTW <> 0 Then
                totalPSK63LOTW = totalPSK63LOTW + 1
            End If
            If InStr(strPSK63DXCC, strDXCC) = 0 Then
                strPSK63DXCC = strPSK63DXCC & strDXCC & vbCrLf
                totalPSK63DXCC = totalPSK63DXCC + 1
            End If
            If InStr(strPSK63DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strPSK63DXCCLOTW = strPSK63DXCCLOTW & strDXCC & vbCrLf
                    totalPSK63DXCCLOTW = totalPSK63DXCCLOTW + 1
                End If
            End If
            If InStr(strDigi_2DXCC, strDXCC) = 0 Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbCrLf
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If InStr(strDigi_2DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbCrLf
                    totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
                End If
            End If

        ElseIf strSubmode = "PSK125" Then
            ' Same pattern as PSK31, feeding the PSK125 counters and lists and Digi_2.
            TotalQSO = TotalQSO + 1
            totalDigi_2 = totalDigi_2 + 1
            totalPSK125 = totalPSK125 + 1
            If posQSL <> 0 Or posLOTW <> 0 Then
                totalPSK125LOTW = totalPSK125LOTW + 1
            End If
            If InStr(strPSK125DXCC, strDXCC) = 0 Then
                strPSK125DXCC = strPSK125DXCC & strDXCC & vbCrLf
                totalPSK125DXCC = totalPSK125DXCC + 1
            End If
            If InStr(strPSK125DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strPSK125DXCCLOTW = strPSK125DXCCLOTW & strDXCC & vbCrLf
                    totalPSK125DXCCLOTW = totalPSK125DXCCLOTW + 1
                End If
            End If
            If InStr(strDigi_2DXCC, strDXCC) = 0 Then
                strDigi_2DXCC = strDigi_2DXCC & strDXCC & vbCrLf
                totalDigi_2DXCC = totalDigi_2DXCC + 1
            End If
            If InStr(strDigi_2DXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strDigi_2DXCCLOTW = strDigi_2DXCCLOTW & strDXCC & vbCrLf
                    totalDigi_2DXCCLOTW = totalDigi_2DXCCLOTW + 1
                End If
            End If

        ElseIf strMode = "CW" Then
            ' CW, SSB and SSTV belong to neither digital group, so their branches only touch their
            ' own counters and lists, and none of them sets strWC.
            TotalQSO = TotalQSO + 1
            totalCW = totalCW + 1
            If posQSL <> 0 Or posLOTW <> 0 Then
                totalCWLOTW = totalCWLOTW + 1
            End If
            If InStr(strCWDXCC, strDXCC) = 0 Then
                strCWDXCC = strCWDXCC & strDXCC & vbCrLf
                totalCWDXCC = totalCWDXCC + 1
            End If
            If InStr(strCWDXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strCWDXCCLOTW = strCWDXCCLOTW & strDXCC & vbCrLf
                    totalCWDXCCLOTW = totalCWDXCCLOTW + 1
                End If
            End If

        ElseIf strMode = "SSB" Then
            ' Same per-mode pattern for SSB, with no group totals.
            TotalQSO = TotalQSO + 1
            totalSSB = totalSSB + 1

            If posQSL <> 0 Or posLOTW <> 0 Then
                totalSSBLOTW = totalSSBLOTW + 1
            End If
            If InStr(strSSBDXCC, strDXCC) = 0 Then
                strSSBDXCC = strSSBDXCC & strDXCC & vbCrLf
                totalSSBDXCC = totalSSBDXCC + 1
            End If
            If InStr(strSSBDXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strSSBDXCCLOTW = strSSBDXCCLOTW & strDXCC & vbCrLf
                    totalSSBDXCCLOTW = totalSSBDXCCLOTW + 1
                End If
            End If

        ElseIf strMode = "SSTV" Then
            ' Same per-mode pattern for SSTV. If strMode and strSubmode match no branch at all,
            ' neither TotalQSO nor any mode counter changes, but the steps after End If still run.
            TotalQSO = TotalQSO + 1
            totalSSTV = totalSSTV + 1

            If posQSL <> 0 Or posLOTW <> 0 Then
                totalSSTVLOTW = totalSSTVLOTW + 1
            End If
            If InStr(strSSTVDXCC, strDXCC) = 0 Then
                strSSTVDXCC = strSSTVDXCC & strDXCC & vbCrLf
                totalSSTVDXCC = totalSSTVDXCC + 1
            End If
            If InStr(strSSTVDXCCLOTW, strDXCC) = 0 Then
                If posQSL <> 0 Or posLOTW <> 0 Then
                    strSSTVDXCCLOTW = strSSTVDXCCLOTW & strDXCC & vbCrLf
                    totalSSTVDXCCLOTW = totalSSTVDXCCLOTW + 1
                End If
            End If

        End If
        ' Runs on every call whatever the mode, so strMixDXCC can hold entities from records that
        ' TotalQSO never counted.
        If InStr(strMixDXCC, strDXCC) = 0 Then
            strMixDXCC = strMixDXCC & strDXCC & vbCrLf
            totalMixDXCC = totalMixDXCC + 1
        End If

        ' Uses the same presence-then-confirmation order as the per-mode confirmed lists, here
        ' across all modes.
        If InStr(strMixDXCCLOTW, strDXCC) = 0 Then
            If posLOTW <> 0 Or posQSL <> 0 Then
                strMixDXCCLOTW = strMixDXCCLOTW & strDXCC & vbCrLf
                totalMixDXCCLOTW = totalMixDXCCLOTW + 1
            End If
        End If
        ' totalRecord rises on every call. If it and TotalQSO start from the same value, their
        ' difference is the number of records whose mode matched no branch.
        totalRecord = totalRecord + 1
        ' strLine is emptied after the tally, so it holds nothing from this record once the
        ' routine returns.
        strLine = ""
    End Sub

End Class
