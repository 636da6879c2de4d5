Imports System.Drawing.Printing
Imports System.IO

''' <summary>
''' Opens the daily sales report through the main window's File menu for each test and exercises it
''' while that modal window is up; OpenReport then closes it. Nested Answer calls handle the dialogs
''' the report opens. Pages counts rendered pages by printing into a preview controller.
''' WaitForChange pumps messages so timer-driven text can update while the test holds the UI thread.
''' </summary>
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
                       ' Waiting for a change from "" gives the clock its first tick; the text
                       ' must then parse as a time within the last three seconds.
                       Dim shown As String = WaitForChange(report.LblDateTime, "")
                       Assert.InRange(CDate(shown), Now.AddSeconds(-3), Now)
                       ' A second change within two seconds shows that the clock keeps ticking.
                       WaitForChange(report.LblDateTime, shown)
                   End Sub)
    End Sub

    <Fact>
    Public Sub PrintPreviewRendersAShortReportOnOnePage()
        OpenReport(Sub(report)
                       report.RichTextBox1.Text = "Apples 12" & vbLf & "Pears 4"
                       ' The report is the top dialog when this inner Answer starts, so its timer
                       ' fires only for the preview that opens above it.
                       Answer(Sub() report.mnuPrintPreview.PerformClick(),
                              Sub(preview)
                                  Assert.Same(report.PrintPreviewDialog1, preview)
                                  Assert.Equal(1, Pages(report.PrintDocument1))
                              End Sub)
                   End Sub)
    End Sub

    ' Print... opens the same preview; printing from it renders the document once more.
    <Fact>
    Public Sub PrintRendersALongReportOnTwoPagesEachTime()
        OpenReport(Sub(report)
                       ' Seventy lines are more than one page holds, so the text spills onto a
                       ' second page.
                       report.RichTextBox1.Text = String.Join(vbLf, Enumerable.Range(1, 70).Select(Function(i) "Line " & i))
                       Answer(Sub() report.mnuPrint.PerformClick(),
                              Sub(preview)
                                  Assert.Same(report.PrintPreviewDialog1, preview)
                                  Assert.Equal(2, Pages(report.PrintDocument1))
                                  ' The second count must match the first, so each print starts
                                  ' again from the top of the text.
                                  Assert.Equal(2, Pages(report.PrintDocument1))
                              End Sub)
                   End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheReportToTheFileGivenAndCancelWritesNone()
        ' A fresh GUID name means no file exists beforehand, so its absence after Cancel shows
        ' that nothing was written.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".txt")
        OpenReport(Sub(report)
                       report.RichTextBox1.Text = "Apples 12" & vbLf & "Pears 4"
                       Answer(Sub() report.mnuSave.PerformClick(), Sub(dialog) GiveName(dialog, path, dialog.CancelButton))
                       Assert.False(File.Exists(path))
                       Answer(Sub() report.mnuSave.PerformClick(), Sub(dialog) GiveName(dialog, path, dialog.AcceptButton))
                   End Sub)
        ' The file is read after OpenReport returns and the report has closed; the vbLf separator
        ' comes back as two lines.
        Assert.Equal({"Apples 12", "Pears 4"}, File.ReadAllLines(path))
        File.Delete(path)
    End Sub

    Private Shared Sub GiveName(ByVal dialog As Form, ByVal path As String, ByVal button As IButtonControl)
        ' The first combo box in the dialog that accepts typed text serves as the file-name field.
        Descendants(dialog).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        button.PerformClick()
    End Sub

    Private Shared Function Pages(ByVal document As PrintDocument) As Integer
        ' The preview controller records pages instead of sending them to a printer, so the length
        ' of its page info is the page count; the document keeps this controller afterwards.
        Dim controller As New PreviewPrintController
        document.PrintController = controller
        document.Print()
        Return controller.GetPreviewPageInfo().Length
    End Function

    ' Lets the window run until the label shows other text than before, for at most two seconds.
    Private Shared Function WaitForChange(ByVal label As Label, ByVal before As String) As String
        Dim until As Date = Now.AddSeconds(2)
        Do While label.Text = before AndAlso Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        ' If two seconds pass with no change, the text still equals the old value and this assert
        ' fails the test.
        Assert.NotEqual(before, label.Text)
        Return label.Text
    End Function

End Class
