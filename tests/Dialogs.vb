Imports System.Reflection
Imports System.Runtime.ExceptionServices

' Test helpers: answer the modal dialogs that a click opens, as a user would.
Friend Module Dialogs

    ' Runs open, and hands the modal dialog that it shows to respond while it is up; a dialog that
    ' respond leaves open is closed. Returns that dialog, or Nothing when open showed none and no
    ' respond was given.
    Function Answer(ByVal open As Action, Optional ByVal respond As Action(Of Form) = Nothing) As Form
        Dim outer As Form = TopDialog(), shown As Form = Nothing, failure As Exception = Nothing
        Using timer As New Timer With {.Interval = 300}
            AddHandler timer.Tick,
                Sub()
                    Dim top As Form = TopDialog()
                    If top Is Nothing OrElse top Is outer Then Return
                    timer.Stop()
                    shown = top
                    Try
                        If respond IsNot Nothing Then respond(top)
                    Catch ex As Exception
                        failure = ex
                    End Try
                    If top.Visible Then top.Close()
                End Sub
            timer.Start()
            open()
        End Using
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
        Assert.True(shown IsNot Nothing OrElse respond Is Nothing, "No dialog was shown.")
        Return shown
    End Function

    Private Function TopDialog() As Form
        Return Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
    End Function

    ' File > Open Daily Sales Report... in a new main window, as the program opens the report.
    Sub OpenReport(ByVal use As Action(Of ReportForm))
        Using main As New Form1
            main.Show()
            Assert.IsType(Of ReportForm)(Answer(Sub() main.mnuOpen.PerformClick(), Sub(f) use(DirectCast(f, ReportForm))))
        End Using
    End Sub

    ' Mono's message box draws its text and keeps it in this field alone.
    Function Message(ByVal box As Form) As String
        If box Is Nothing Then Return Nothing
        Return CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
    End Function

    Function Descendants(ByVal root As Control) As IEnumerable(Of Control)
        Return root.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Descendants(c)))
    End Function

End Module
