''' <summary>The main window's jobs, run as the user runs them, on logs the tests write.</summary>
<Collection("Forms")>
Public Class MainWindowTests

    Private Shared ReadOnly Green As Color = Color.LightGreen

    ''' <summary>
    ''' Uses the same "P1" format, one decimal place with the current culture's percent sign, so the
    ''' expected text matches the label's layout; Pct(3, 5) gives 60.0 with that sign.
    ''' </summary>
    Private Shared Function Pct(part As Double, whole As Double) As String
        Return (part / whole).ToString("P1")
    End Function

    <Fact>
    Public Sub StartShowsThePrompt()
        ' An empty path makes an empty FileName setting, so no log is read and the prompts stay
        ' while the FT8 box is empty.
        Dim f = Start("")
        Try
            Assert.Equal("Click Open Logbook ADIF in File menu to select your ADIF", f.Label29.Text)
            Assert.Equal("Click orange box", f.Label25.Text)
            Assert.Equal("", f.Label12.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub OpeningALogFillsTheSummary()
        ' Twelve records: FT8 two (one confirmed), JT9, JT65 and T10 one each (JT9 and T10
        ' confirmed), RTTY one, PSK one for each of three submodes, and CW, SSB and SSTV one each.
        Dim path = WriteLog(
            Rec("K1ABC", "20M", "FT8", "291", "5", "NA", "01", "QSL_RCVD"),
            Rec("JA1XYZ", "40M", "FT8", "339", "25", "AS", "02"),
            Rec("DL1AA", "20M", "JT9", "230", "14", "EU", "03", "LOTW_QSL_RCVD"),
            Rec("VK2AB", "15M", "JT65", "150", "30", "OC", "04"),
            Rec("ZS6AA", "10M", "T10", "462", "38", "AF", "05", "QSL_RCVD"),
            Rec("VE3X", "20M", "RTTY", "1", "4", "NA", "06"),
            Rec("G4ABC", "20M", "PSK", "223", "14", "EU", "07", "LOTW_QSL_RCVD", "PSK31"),
            Rec("G4ABD", "20M", "PSK", "223", "14", "EU", "08", "", "PSK63"),
            Rec("G4ABE", "20M", "PSK", "223", "14", "EU", "09", "QSL_RCVD", "PSK125"),
            Rec("EA1AA", "40M", "CW", "281", "14", "EU", "10"),
            Rec("I1AAA", "20M", "SSB", "248", "15", "EU", "11", "QSL_RCVD"),
            Rec("F1AAA", "20M", "SSTV", "227", "14", "EU", "12", "QSL_RCVD"))
        Dim f = Start(path)
        Try
            ' QSOs, DXCC and confirmed % a row, FT8 to Total; Total leaves SSTV confirmations out.
            Dim expected = {
                {f.Label12, " 2 / 1", f.Label54, " 2 / 1", f.Label34, Pct(1, 2)},
                {f.Label14, " 1 / 1", f.Label55, " 1 / 1", f.Label35, Pct(1, 1)},
                {f.Label16, " 1 / 0", f.Label56, " 1 / 0", f.Label36, Pct(0, 1)},
                {f.Label53, " 1 / 1", f.Label57, " 1 / 1", f.Label37, Pct(1, 1)},
                {f.Label8, " 5 / 3", f.Label19, " 5 / 3", f.Label38, Pct(3, 5)},
                {f.Label63, " 1 / 0", f.Label68, " 1 / 0", f.Label39, Pct(0, 1)},
                {f.Label64, " 1 / 1", f.Label69, " 1 / 1", f.Label40, Pct(1, 1)},
                {f.Label65, " 1 / 0", f.Label70, " 1 / 0", f.Label41, Pct(0, 1)},
                {f.Label66, " 1 / 1", f.Label71, " 1 / 1", f.Label42, Pct(1, 1)},
                {f.Label20, " 9 / 5", f.Label21, " 7 / 4", f.Label43, Pct(5, 9)},
                {f.Label67, " 1 / 0", f.Label72, " 1 / 0", f.Label44, Pct(0, 1)},
                {f.Label10, " 1 / 1", f.Label18, " 1 / 1", f.Label45, Pct(1, 1)},
                {f.Label32, " 1 / 1", f.Label33, " 1 / 1", f.Label46, Pct(1, 1)},
                {f.Label5, " 12 / 6", f.Label7, " 10 / 6", f.Label47, Pct(6, 12)}}
            ' Columns 0, 2 and 4 hold labels and 1, 3 and 5 their texts, so stepping by 2 pairs
            ' each label with the text after it.
            For r = 0 To expected.GetLength(0) - 1
                For c = 0 To 4 Step 2
                    Assert.Equal(expected(r, c + 1), CType(expected(r, c), Label).Text)
                Next
            Next
            ' The record count covers every record in the file, including the modes outside the
            ' summary rows.
            Assert.Equal(" 12 records checked in " & IO.Path.GetFileName(path) & ".  Confirmed check by QSL or LoTW", f.Label29.Text)
            ' QSO_DATE 20230112 is shown as 2023:01:12, and TIME_ON 120012 as 12:00 with the
            ' seconds dropped.
            Assert.Equal("Last QSO: F1AAA on 20M SSTV on 2023:01:12  12:00", f.Label26.Text)
            Assert.Equal("FT8", f.Label25.Text)
            ' The list opens on FT8, in name order, with W for worked only and C for confirmed:
            ' Japan has no QSL, and K1ABC's QSL_RCVD makes the USA C.
            Assert.Equal({"W|Japan", "C|United States of America"}, Rows(f.DataGridView1, 0, 1))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ClickingADxccBoxListsThatModesEntities()
        Dim f = Start(WriteLog(
            Rec("K1ABC", "20M", "JT65", "291", "5", "NA", "01", "QSL_RCVD"),
            Rec("JA1XYZ", "20M", "JT65", "339", "25", "AS", "02"),
            Rec("XX9XX", "20M", "JT65", "999", "25", "AS", "03", "QSL_RCVD"),
            Rec("DL1AA", "20M", "FT8", "230", "14", "EU", "04")))
        Try
            ' Label56 is the JT65 DXCC box, so clicking it switches the list and Label25 to JT65.
            Click(f.Label56)
            Assert.Equal("JT65", f.Label25.Text)
            ' Code 999 has no name, so it shows as its number and sorts ahead of the names.
            Assert.Equal({"C|999", "W|Japan", "C|United States of America"}, Rows(f.DataGridView1, 0, 1))
            ' The nameless code gets a grey cell though it is confirmed; among named rows, only
            ' the confirmed one is green.
            Assert.Equal(Color.LightGray, f.DataGridView1(1, 0).Style.BackColor)
            Assert.NotEqual(Green, f.DataGridView1(1, 1).Style.BackColor)
            Assert.Equal(Green, f.DataGridView1(1, 2).Style.BackColor)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ReloadReadsTheChangedLogWithoutDoubles()
        Dim path = WriteLog(Rec("K1ABC", "20M", "FT8", "291", "5", "NA", "01"))
        Dim f = Start(path)
        Try
            f.ShowWorkedQSOToolStripMenuItem.PerformClick()
            ' JT65 is chosen while it has no QSOs, so the list is empty and only the chosen mode
            ' carries over to the reload.
            Click(f.Label56)
            File.AppendAllText(path, Rec("JA1XYZ", "40M", "FT8", "339", "25", "AS", "02", "QSL_RCVD") & vbCrLf &
                               Rec("VK2AB", "15M", "JT65", "150", "30", "OC", "03") & vbCrLf)
            f.Button3.PerformClick()
            ' 2 / 1, not 3 / 1: Button3 reads the whole file anew and does not count K1ABC a
            ' second time.
            Assert.Equal(" 2 / 1", f.Label12.Text)
            Assert.Equal(" 2 / 1", f.Label54.Text)
            Assert.Equal({"K1ABC", "JA1XYZ", "VK2AB"}, Rows(Forms.Form6.DataGridView1, 0))
            ' The JT65 list shown before the reload is shown again after it.
            Assert.Equal("JT65", f.Label25.Text)
            ' After the reload, VK2AB's JT65 QSO is the only unconfirmed JT65 entity.
            Assert.Equal({"W|Australia"}, Rows(f.DataGridView1, 0, 1))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub HideEntityListHidesIt()
        Dim f = Start(WriteLog(Rec("K1ABC", "20M", "FT8", "291", "5")))
        Try
            Assert.True(f.DataGridView1.Visible)
            ' The menu item hides the list together with its mode label and ListBox1.
            f.HideEntityListToolStripMenuItem.PerformClick()
            Assert.False(f.DataGridView1.Visible)
            Assert.False(f.Label25.Visible)
            Assert.False(f.ListBox1.Visible)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub CqZoneWindowColoursWorkedAndConfirmedZones()
        ' A new Form4, as at a program start: each Form1_Load adds its zone rows to the one there is.
        Forms.Form4 = Nothing
        Dim f = Start(WriteLog(
            Rec("K1ABC", "20M", "FT8", "291", "5", "NA", "01", "QSL_RCVD"),
            Rec("JA1XYZ", "20M", "FT8", "339", "25", "AS", "02"),
            Rec("DL1AA", "20M", "JT9", "230", "14", "EU", "03"),
            Rec("DL1AB", "20M", "JT9", "230", "14", "EU", "04", "LOTW_QSL_RCVD"),
            Rec("TF3AA", "20M", "JT9", "242", "40", "EU", "05")))
        Try
            f.ShowCQZoneToolStripMenuItem.PerformClick()
            Dim z = Forms.Form4
            Assert.True(z.Visible)
            ' Row k holds zone k+1, so 40 rows cover zones 1 to 40; row 39 being no new row means
            ' the grid has no empty last row.
            Assert.Equal(40, z.DataGridView2.Rows.Count)
            Assert.False(z.DataGridView2.Rows(39).IsNewRow)
            Assert.Equal(" 40", z.DataGridView2.Item(0, 39).Value)
            ' Orange marks a zone worked but not confirmed in that grid's mode, green a confirmed
            ' one and white one not worked.
            Assert.Equal(Color.Orange, z.DataGridView2.Item(0, 39).Style.BackColor)
            ' Zone 5 sits at row 4 and is green in the FT8 grid through K1ABC's QSL_RCVD, while
            ' zone 25 from JA1XYZ is orange.
            Assert.Equal(Green, z.DataGridView1.Item(0, 4).Style.BackColor)
            Assert.Equal(Color.Orange, z.DataGridView1.Item(0, 24).Style.BackColor)
            ' The JT9 zone 14 is green because one of its two QSOs has LOTW_QSL_RCVD; zone 5 is
            ' white there since no JT9 QSO was in it.
            Assert.Equal(Green, z.DataGridView2.Item(0, 13).Style.BackColor)
            Assert.Equal(Color.White, z.DataGridView2.Item(0, 4).Style.BackColor)
            Assert.Equal(Color.Orange, z.DataGridView5.Item(0, 24).Style.BackColor)
            ' Confirmed before worked: FT8 has confirmed zone 5 and worked 5 and 25; JT9 has
            ' confirmed 14 and worked 14 and 40.
            Assert.Equal(" 1 / 2", z.Label1.Text)
            Assert.Equal(" 1 / 2", z.Label2.Text)
            Assert.Equal(" 0 / 0", z.Label3.Text)
            ' Both modes together give confirmed zones 5 and 14 and worked zones 5, 25, 14 and 40,
            ' so 2 / 4; JT65 has none.
            Assert.Equal(" 2 / 4", z.Label10.Text)
            Assert.Equal("Confirmed/Worked CQ zone", z.Label5.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WorkedQsoListSortsAndColours()
        ' The JT9 QSO follows an unconfirmed FT8 one and the T10 QSO a confirmed one.
        Dim f = Start(WriteLog(
            Rec("K1ABC", "20M", "FT8", "291", "5", "NA", "03"),
            Rec("DL1AA", "20M", "JT9", "230", "14", "EU", "01", "QSL_RCVD"),
            Rec("ZS6AA", "10M", "T10", "462", "38", "AF", "02"),
            Rec("VK2AB", "15M", "JT65", "150", "30", "OC", "04", "LOTW_QSL_RCVD"),
            Rec("EA1AA", "40M", "CW", "281", "14", "EU", "05")))
        Try
            f.ShowWorkedQSOToolStripMenuItem.PerformClick()
            Dim w = Forms.Form6
            Assert.True(w.Visible)
            ' The CW record is left out and the rest keep file order; columns 0, 2 and 3 are call,
            ' mode and W or C.
            Assert.Equal({"K1ABC|FT8|W", "DL1AA|JT9|C", "ZS6AA|T10|W", "VK2AB|JT65|C"}, Rows(w.DataGridView1, 0, 2, 3))
            Dim orders = New Dictionary(Of Button, String()) From {
                {w.Button1, {"DL1AA", "K1ABC", "VK2AB", "ZS6AA"}},
                {w.Button2, {"ZS6AA", "VK2AB", "DL1AA", "K1ABC"}},
                {w.Button3, {"K1ABC", "VK2AB", "DL1AA", "ZS6AA"}},
                {w.Button5, {"DL1AA", "ZS6AA", "K1ABC", "VK2AB"}},
                {w.Button6, {"VK2AB", "K1ABC", "ZS6AA", "DL1AA"}}}
            For Each kv In orders
                kv.Key.PerformClick()
                Assert.Equal(kv.Value, Rows(w.DataGridView1, 0))
                For r = 0 To w.DataGridView1.Rows.Count - 1
                    Dim confirmed = CStr(w.DataGridView1(3, r).Value) = "C"
                    ' After every sort, column 4 must be green on confirmed rows and white on the
                    ' rest.
                    Assert.Equal(If(confirmed, Green, Color.White), w.DataGridView1(4, r).Style.BackColor)
                Next
            Next
            w.Button4.PerformClick()
            ' Sort_WC puts C ahead of W, so both confirmed rows come first, and the call cell of
            ' confirmed row 1 is green too.
            Assert.Equal({"C", "C", "W", "W"}, Rows(w.DataGridView1, 3))
            Assert.Equal(Green, w.DataGridView1(0, 1).Style.BackColor)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TheLogOpenedLastIsReadAgainAtTheNextStart()
        Dim path = WriteLog(Rec("K1ABC", "20M", "FT8", "291", "5"))
        Dim first = Start("")
        ' What File > Open Logbook ADIF does with the chosen file.
        first.TextBox4.Text = path
        first.TextBox5.Text = IO.Path.GetFileName(path)
        ' Closing is expected to save the path from TextBox4 to the FileName setting.
        first.Close()
        Assert.Equal(path, JTSummary.My.MySettings.Default.FileName)
        ' After the Close, Forms.Form1 gives a fresh form whose load reads the saved log, as at
        ' the next program start.
        Dim f = Forms.Form1
        Try
            f.Show()
            Assert.Equal(" 1 / 0", f.Label12.Text)
            Assert.Contains(IO.Path.GetFileName(path), f.Label29.Text)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub RecordsSpanLinesCodesArePaddedAndEitherQslTagConfirms()
        ' The first record's fields span two lines and still form one QSO; QSL_RCVD and
        ' LOTW_QSL_RCVD each confirm.
        Dim path = WriteLog(
            "<CALL:4>VE3X <BAND:3>20M <MODE:3>FT8 <CQZ:1>4" & vbCrLf & "<CONT:2>NA <DXCC:1>1 <QSL_RCVD:1>Y <EOR>",
            Rec("P40A", "20M", "FT8", "91", "9", "SA", "02", "LOTW_QSL_RCVD"),
            Rec("K1ABC", "20M", "FT8", "291", "5", "NA", "03"),
            Rec("W1AW/MM", "20M", "FT8", "0", "5", "NA", "04"))
        Dim f = Start(path)
        Try
            Assert.Equal(" 4 / 2", f.Label12.Text)
            ' Entity 0 counts though "0" stands in the codes 001 and 091 listed before it.
            Assert.Equal(" 4 / 2", f.Label54.Text)
            Assert.Equal(" 4 / 2", f.Label7.Text)
            ' Code 0 has no name and shows padded as 000; the padded codes 001 and 091 show as
            ' Canada and Aruba.
            Assert.Equal({"W|000", "C|Aruba", "C|Canada", "W|United States of America"}, Rows(f.DataGridView1, 0, 1))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub PskCountsBySubmodeOtherModesOnlyAsRecordsAndZoneZeroOrNoneIsSkipped()
        Dim f = Start(WriteLog(
            Rec("G4ABC", "20M", "PSK", "223", "14", "EU", "01", "", "PSK63"),
            Rec("KH6AA", "20M", "FT4", "110", "31", "OC", "02"),
            Rec("XX9XX", "20M", "FT8", "291", "0", "NA", "03"),
            Rec("W1AW", "20M", "FT8", "291", "", "NA", "04")))
        Try
            ' The PSK record counts under its SUBMODE PSK63, so the PSK31 box stays at zero.
            Assert.Equal(" 1 / 0", f.Label65.Text)
            Assert.Equal(" 0 / 0", f.Label64.Text)
            ' Both FT8 records count as QSOs, though zone 0 and a missing CQZ give no usable zone.
            Assert.Equal(" 2 / 0", f.Label12.Text)
            ' 3 = PSK63 1 + FT8 2; the FT4 record counts only in the record line.
            Assert.Equal(" 3 / 0", f.Label5.Text)
            Assert.StartsWith(" 4 records", f.Label29.Text)
            ' Neither FT8 record adds a zone, so Form4 shows no FT8 zones at all.
            Assert.Equal(" 0 / 0", Forms.Form4.Label1.Text)
        Finally
            f.Close()
        End Try
    End Sub

End Class
