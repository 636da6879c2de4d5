' Shows report text in a rich text box, keeps a clock label updated from a timer, and offers save,
' print preview and exit commands. Both print menu commands load the box text into StringToPrint
' and open the preview dialog, which raises PrintPage once per page. Each page consumes the front
' of that shared string, and the last page refills it.
Option Strict Off
Option Explicit On 
Imports System.Drawing.Printing
Partial Public Class ReportForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private PrintPageSettings As New PageSettings
    ''' <summary>
    ''' Shared between the menu handlers and PrintPage; it holds the text not yet drawn in the
    ''' current pass.
    ''' </summary>
    Private StringToPrint As String
    Private PrintFont As New Font("Arial", 10)

    Private Sub ReportForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' With Option Strict Off, the Date converts implicitly to text in the current culture's
        ' format.
        LblDateTime.Text = DateAndTime.Now
    End Sub

    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        End
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        Try
            PrintDocument1.DefaultPageSettings = PrintPageSettings
            StringToPrint = Me.RichTextBox1.Text
            Me.PrintPreviewDialog1.Document = PrintDocument1
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim NumChars As Integer
        Dim NumLines As Integer
        Dim StringForPage As String
        Dim StrFormat As New StringFormat()
        Dim PrintRect As New RectangleF(e.MarginBounds.Left, e.MarginBounds.Top, e.MarginBounds.Width, e.MarginBounds.Height)
        ' The measured area is one font line shorter than the drawn rectangle, so every character
        ' counted by MeasureString fits when drawn.
        Dim PrintSize As New SizeF(e.MarginBounds.Width, e.MarginBounds.Height - PrintFont.GetHeight(e.Graphics))

        StrFormat.Trimming = StringTrimming.Word
        ' NumChars receives how many characters fit in PrintSize, cut at a word boundary.
        e.Graphics.MeasureString(StringToPrint, PrintFont, PrintSize, StrFormat, NumChars, NumLines)
        StringForPage = StringToPrint.Substring(0, NumChars)
        e.Graphics.DrawString(StringForPage, PrintFont, Brushes.Black, PrintRect, StrFormat)
        ' For example, with 5000 characters and 1800 fitting per page, page one keeps the last
        ' 3200 and requests another page.
        If NumChars < StringToPrint.Length Then
            StringToPrint = StringToPrint.Substring(NumChars)
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' Refilling lets a later pass, such as printing from the preview, start again from the
            ' full text.
            StringToPrint = Me.RichTextBox1.Text
        End If
    End Sub

    Private Sub mnuPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintPreview.Click
        Try
            PrintDocument1.DefaultPageSettings = PrintPageSettings
            StringToPrint = Me.RichTextBox1.Text
            Me.PrintPreviewDialog1.Document = PrintDocument1
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub SaveFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        ' Saves as plain text, so rich-text formatting is dropped.
        RichTextBox1.SaveFile(SaveFileDialog1.FileName, RichTextBoxStreamType.PlainText)
    End Sub

    Private Sub PrintPreviewDialog1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Load

    End Sub

    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        SaveFileDialog1.ShowDialog()
    End Sub
End Class
