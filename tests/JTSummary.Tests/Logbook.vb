Imports System.Reflection

''' <summary>
''' Writes ADIF logs for the tests and opens them the way the program does: through the My.Forms
''' default instances, with the log's name in Form1's TextBox4 and TextBox5 before Form1 is shown.
''' </summary>
Module Logbook

    Public ReadOnly Property Forms As JTSummary.My.MyProject.MyForms
        Get
            Return JTSummary.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>One ADIF record on one line. An empty value leaves its field out.</summary>
    Public Function Rec(callSign As String, band As String, mode As String, dxcc As String, cqz As String,
                        Optional cont As String = "EU", Optional day As String = "01", Optional confirm As String = "",
                        Optional submode As String = "") As String
        Dim s As String = Field("CALL", callSign) & Field("BAND", band) & Field("MODE", mode) & Field("SUBMODE", submode) &
            Field("CQZ", cqz) & Field("CONT", cont) & Field("DXCC", dxcc) &
            "<QSO_DATE:8:D>202301" & day & " <TIME_ON:6>1200" & day & " "
        If confirm <> "" Then s &= Field(confirm, "Y")
        Return s & "<EOR>"
    End Function

    Private Function Field(name As String, value As String) As String
        If value = "" Then Return ""
        Return "<" & name & ":" & value.Length & ">" & value & " "
    End Function

    Public Function WriteLog(ParamArray records() As String) As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "jts_" & Guid.NewGuid().ToString("N") & ".adi")
        File.WriteAllText(path, "Test log" & vbCrLf & "<ADIF_VER:5>3.1.0 <EOH>" & vbCrLf & String.Join(vbCrLf, records) & vbCrLf)
        Return path
    End Function

    ''' <summary>
    ''' Starts the main window on a log as at a start after that log was opened: TextBox4 and
    ''' TextBox5 take its name from My.Settings when Form1 is shown.
    ''' </summary>
    Public Function Start(path As String) As JTSummary.Form1
        JTSummary.My.MySettings.Default.FileName = path
        JTSummary.My.MySettings.Default.FileTitle = If(path = "", "", IO.Path.GetFileName(path))
        Dim f = Forms.Form1
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Clicks a label as the user does, through its Click event.</summary>
    Public Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The grid's rows as "a|b|..." text.</summary>
    Public Function Rows(grid As DataGridView, ParamArray columns() As Integer) As String()
        Return (From r As DataGridViewRow In grid.Rows
                Select String.Join("|", From c In columns Select CStr(r.Cells(c).Value))).ToArray()
    End Function

End Module
