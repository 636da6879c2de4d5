Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub txtReference_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReference.TextChanged

        ' Runs on every keystroke, so clearing the box also warns.
        If IsNumeric(txtReference.Text) = False Then
            MsgBox("Enter numeric values only")
        End If

    End Sub

    Private Sub nudTypeCode_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudTypeCode.ValueChanged

    End Sub

    Private Sub txtWeight_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWeight.TextChanged

        If IsNumeric(txtWeight.Text) = False Then
            MsgBox("Enter numeric values only")
        End If

    End Sub

    Private Sub txtQuantity_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQuantity.TextChanged

        If IsNumeric(txtQuantity.Text) = False Then
            MsgBox("Enter numeric values only")
        End If

    End Sub

    Private Sub nudCalcMethod_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudCalcMethod.ValueChanged

    End Sub


    Private Sub txtBuying_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuying.TextChanged

        If IsNumeric(txtBuying.Text) = False Then
            MsgBox("Enter numeric values only")
        End If

    End Sub


    Private Sub txtSale_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSale.TextChanged

        If IsNumeric(txtSale.Text) = False Then
            MsgBox("Enter numeric values only")
        End If

    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click

        Dim RF As New ReportForm
        RF.ShowDialog()
        RF.Dispose()

    End Sub


    Private Sub BtnPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPurchase.Click

        ' The warnings above do not block this handler, so empty or non-numeric text is refused
        ' here, before any box is changed.
        If Not (IsNumeric(txtReference.Text) And IsNumeric(txtWeight.Text) And IsNumeric(txtQuantity.Text) _
                And IsNumeric(txtBuying.Text) And IsNumeric(txtSale.Text)) Then
            MsgBox("Enter numeric values only")
            Exit Sub
        End If
        ' CInt rounds halves to even ("12.5" gives 12, "13.5" gives 14); the prices keep their
        ' pence. Padding only widens: 42 becomes "000042", but 1234567 keeps all seven digits.
        ' Each assignment raises that box's TextChanged check again.
        txtReference.Text = Format(CInt(txtReference.Text), "000000")
        ' The designer limits this control to 1 to 6, so one digit always fits.
        nudTypeCode.Text = Format(CInt(nudTypeCode.Text), "0")
        txtWeight.Text = Format(CInt(txtWeight.Text), "0000")
        txtQuantity.Text = Format(CInt(txtQuantity.Text), "0000")
        ' The designer limits this control to 1 to 2.
        nudCalcMethod.Text = Format(CInt(nudCalcMethod.Text), "0")
        txtBuying.Text = Format(CDec(txtBuying.Text), "0000.##")
        txtSale.Text = Format(CDec(txtSale.Text), "0000.##")

    End Sub
End Class
