''' <summary>
''' Each of the six buttons asks Form1 to reorder the QSO list by one key (call, band, mode,
''' Sort_WC, date ascending, date descending) and then calls Form1.ColorSet, so the row colours are
''' set again for the new order. A close by the user hides the window instead of disposing it, so
''' the same instance is shown again later.
''' </summary>
Public Class Form6

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form1.Sort_Call()
        Form1.ColorSet()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form1.Sort_Band()
        Form1.ColorSet()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Form1.Sort_Mode()
        Form1.ColorSet()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Form1.Sort_WC()
        Form1.ColorSet()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Form1.Sort_DateASC()
        Form1.ColorSet()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Form1.Sort_DateDSC()
        Form1.ColorSet()
    End Sub

    Private Sub Form6_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' The close box only hides the window; the list stays bound to Form1's table.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Hide()
        End If
    End Sub

End Class
