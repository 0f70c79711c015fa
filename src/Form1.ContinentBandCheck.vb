' Tallies one logged contact into per-mode counters. It reads the form's strMode, strCont and
' strBand fields, picks one of four mode groups, then adds 1 to at most one continent counter and
' at most one band counter in that group. Callers must set all three fields before each call,
' since the method reads them rather than taking arguments. A mode other than FT8, JT65, JT9 or
' T10 changes nothing.
Partial Public Class Form1

    ''' <summary>
    ''' Counters only grow here, so each call for the same contact counts it again. For example,
    ''' strMode "JT9", strCont "EU" and strBand "20M" add 1 to totalJT9EU and 1 to totalJT9_20.
    ''' </summary>
    Private Sub Mode_WorkedContinentCheck()
        'mode check 
        If strMode = "FT8" Then
            'continent check FT8
            If strCont = "AF" Then
                ' Seven continent codes are tested. A blank or unrecognised strCont falls through
                ' the chain, so no continent total moves, yet the band check below still runs.
                totalFT8AF = totalFT8AF + 1
            ElseIf strCont = "AN" Then
                totalFT8AN = totalFT8AN + 1
            ElseIf strCont = "AS" Then
                totalFT8AS = totalFT8AS + 1
            ElseIf strCont = "EU" Then
                totalFT8EU = totalFT8EU + 1
            ElseIf strCont = "NA" Then
                totalFT8NA = totalFT8NA + 1
            ElseIf strCont = "OC" Then
                totalFT8OC = totalFT8OC + 1
            ElseIf strCont = "SA" Then
                totalFT8SA = totalFT8SA + 1
            End If

            'band check FT8 

            If strBand = "160M" Then
                ' The band chain is a separate If, not an ElseIf of the continent chain, so both
                ' tallies are updated for one contact. Codes are compared as whole strings such as
                ' "20M", so a value like "20 M" matches none of them.
                totalFT8_160 = totalFT8_160 + 1
            ElseIf strBand = "80M" Then
                totalFT8_80 = totalFT8_80 + 1
            ElseIf strBand = "40M" Then
                totalFT8_40 = totalFT8_40 + 1
            ElseIf strBand = "30M" Then
                totalFT8_30 = totalFT8_30 + 1
            ElseIf strBand = "20M" Then
                totalFT8_20 = totalFT8_20 + 1
            ElseIf strBand = "17M" Then
                totalFT8_17 = totalFT8_17 + 1
            ElseIf strBand = "15M" Then
                totalFT8_15 = totalFT8_15 + 1
            ElseIf strBand = "12M" Then
                totalFT8_12 = totalFT8_12 + 1
            ElseIf strBand = "10M" Then
                totalFT8_10 = totalFT8_10 + 1
            ElseIf strBand = "6M" Then
                totalFT8_6 = totalFT8_6 + 1
            End If

        ElseIf strMode = "JT65" Then
            'continent check JT65
            If strCont = "AF" Then
                ' JT65 mirrors the FT8 block with its own counters, and the outer ElseIf chain
                ' means a contact counts toward one mode's totals only.
                totalJT65AF = totalJT65AF + 1
            ElseIf strCont = "AN" Then
                totalJT65AN = totalJT65AN + 1
            ElseIf strCont = "AS" Then
                totalJT65AS = totalJT65AS + 1
            ElseIf strCont = "EU" Then
                totalJT65EU = totalJT65EU + 1
            ElseIf strCont = "NA" Then
                totalJT65NA = totalJT65NA + 1
            ElseIf strCont = "OC" Then
                totalJT65OC = totalJT65OC + 1
            ElseIf strCont = "SA" Then
                totalJT65SA = totalJT65SA + 1
            End If
            'band check JT65 

            If strBand = "160M" Then
                ' Only ten bands, from 160M down to 6M, are tallied; any other band string leaves
                ' every JT65 band counter unchanged.
                totalJT65_160 = totalJT65_160 + 1
            ElseIf strBand = "80M" Then
                totalJT65_80 = totalJT65_80 + 1
            ElseIf strBand = "40M" Then
                totalJT65_40 = totalJT65_40 + 1
            ElseIf strBand = "30M" Then
                totalJT65_30 = totalJT65_30 + 1
            ElseIf strBand = "20M" Then
                totalJT65_20 = totalJT65_20 + 1
            ElseIf strBand = "17M" Then
                totalJT65_17 = totalJT65_17 + 1
            ElseIf strBand = "15M" Then
                totalJT65_15 = totalJT65_15 + 1
            ElseIf strBand = "12M" Then
                totalJT65_12 = totalJT65_12 + 1
            ElseIf strBand = "10M" Then
                totalJT65_10 = totalJT65_10 + 1
            ElseIf strBand = "6M" Then
                totalJT65_6 = totalJT65_6 + 1
            End If

        ElseIf strMode = "JT9" Then
            'continent check JT9
            If strCont = "AF" Then
                ' JT9 continent counting follows the same seven-code rule as the other modes.
                totalJT9AF = totalJT9AF + 1
            ElseIf strCont = "AN" Then
                totalJT9AN = totalJT9AN + 1
            ElseIf strCont = "AS" Then
                totalJT9AS = totalJT9AS + 1
            ElseIf strCont = "EU" Then
                totalJT9EU = totalJT9EU + 1
            ElseIf strCont = "NA" Then
                totalJT9NA = totalJT9NA + 1
            ElseIf strCont = "OC" Then
                totalJT9OC = totalJT9OC + 1
            ElseIf strCont = "SA" Then
                totalJT9SA = totalJT9SA + 1
            End If


            'band check JT9 

            If strBand = "160M" Then
                ' Band counting does not depend on whether a continent matched: strCont "XX" with
                ' strBand "40M" still adds 1 to totalJT9_40.
                totalJT9_160 = totalJT9_160 + 1
            ElseIf strBand = "80M" Then
                totalJT9_80 = totalJT9_80 + 1
            ElseIf strBand = "40M" Then
                totalJT9_40 = totalJT9_40 + 1
            ElseIf strBand = "30M" Then
                totalJT9_30 = totalJT9_30 + 1
            ElseIf strBand = "20M" Then
                totalJT9_20 = totalJT9_20 + 1
            ElseIf strBand = "17M" Then
                totalJT9_17 = totalJT9_17 + 1
            ElseIf strBand = "15M" Then
                totalJT9_15 = totalJT9_15 + 1
            ElseIf strBand = "12M" Then
                totalJT9_12 = totalJT9_12 + 1
            ElseIf strBand = "10M" Then
                totalJT9_10 = totalJT9_10 + 1
            ElseIf strBand = "6M" Then
                totalJT9_6 = totalJT9_6 + 1
            End If
        ElseIf strMode = "T10" Then
            'continent check T10
            If strCont = "AF" Then
                ' T10 is the last mode tested; a mode string that reaches the final End If without
                ' matching leaves every counter as it was.
                totalT10AF = totalT10AF + 1
            ElseIf strCont = "AN" Then
                totalT10AN = totalT10AN + 1
            ElseIf strCont = "AS" Then
                totalT10AS = totalT10AS + 1
            ElseIf strCont = "EU" Then
                totalT10EU = totalT10EU + 1
            ElseIf strCont = "NA" Then
                totalT10NA = totalT10NA + 1
            ElseIf strCont = "OC" Then
                totalT10OC = totalT10OC + 1
            ElseIf strCont = "SA" Then
                totalT10SA = totalT10SA + 1
            End If

            'band check T10 

            If strBand = "160M" Then
                ' The same ten band codes are used in every mode group, so adding a band means
                ' adding one branch and one counter in each of the four groups.
                totalT10_160 = totalT10_160 + 1
            ElseIf strBand = "80M" Then
                totalT10_80 = totalT10_80 + 1
            ElseIf strBand = "40M" Then
                totalT10_40 = totalT10_40 + 1
            ElseIf strBand = "30M" Then
                totalT10_30 = totalT10_30 + 1
            ElseIf strBand = "20M" Then
                totalT10_20 = totalT10_20 + 1
            ElseIf strBand = "17M" Then
                totalT10_17 = totalT10_17 + 1
            ElseIf strBand = "15M" Then
                totalT10_15 = totalT10_15 + 1
            ElseIf strBand = "12M" Then
                totalT10_12 = totalT10_12 + 1
            ElseIf strBand = "10M" Then
                totalT10_10 = totalT10_10 + 1
            ElseIf strBand = "6M" Then
                totalT10_6 = totalT10_6 + 1
            End If
        End If
    End Sub

End Class
