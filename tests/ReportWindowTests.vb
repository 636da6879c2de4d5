Public Class ReportWindowTests

    <Fact>
    Public Sub FileOpenShowsTheReportWindow()
        OpenReport(Sub(report)
                       Assert.True(report.Visible)
                       Assert.Equal("LORDEVIK (WHOLE SALER) - DAILY SALES REPORT", report.LblHeader.Text)
                       Assert.True(report.RichTextBox1.Visible)
                   End Sub)
    End Sub

    <Fact>
    Public Sub ClockShowsTheTimeAndMovesOn()
        OpenReport(Sub(report)
                       Dim shown As String = WaitForChange(report.LblDateTime, "")
                       Assert.InRange(CDate(shown), Now.AddSeconds(-3), Now)
                       WaitForChange(report.LblDateTime, shown)
                   End Sub)
    End Sub

    ' Lets the window run until the label shows other text than before, for at most two seconds.
    Private Shared Function WaitForChange(ByVal label As Label, ByVal before As String) As String
        Dim until As Date = Now.AddSeconds(2)
        Do While label.Text = before AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Assert.NotEqual(before, label.Text)
        Return label.Text
    End Function

End Class
