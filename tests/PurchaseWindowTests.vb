''' <summary>
''' Checks the main purchase window. Each test builds and shows its own Form1, sets its boxes and
''' clicks its buttons directly, and uses Answer to catch any message box a change opens. Answer
''' returns Nothing when no modal dialog appears, so Assert.Null proves that a valid entry stays
''' silent.
''' </summary>
Public Class PurchaseWindowTests

    <Fact>
    Public Sub StartOpensThePurchaseWindow()
        ' The entry point's declaring type being Form1 shows that the program starts on this
        ' window.
        Assert.Equal(GetType(Form1), GetType(Form1).Assembly.EntryPoint.DeclaringType)
        Using form As New Form1
            form.Show()
            Assert.Equal("LordeViks Wholesale", form.Text)
            Assert.Equal(5, form.Controls.OfType(Of TextBox).Count())
            Assert.Equal(2, form.Controls.OfType(Of NumericUpDown).Count())
            Assert.Equal("Purchase", form.BtnPurchase.Text)
            Assert.Equal("&Open Daily Sales Report...", form.Menu.MenuItems(0).MenuItems(0).Text)
        End Using
    End Sub

    <Fact>
    Public Sub EachNumberBoxWarnsOfTextThatIsNotANumber()
        Using form As New Form1
            form.Show()
            For Each box In {form.txtReference, form.txtWeight, form.txtQuantity, form.txtBuying, form.txtSale}
                ' Setting Text runs the box's change handling while the assignment is still
                ' running, so Answer's timer finds the warning then; "4x" must raise it and "42"
                ' must not.
                Assert.Equal("Enter numeric values only", Message(Answer(Sub() box.Text = "4x")))
                Assert.Null(Answer(Sub() box.Text = "42"))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub PurchasePadsEachNumberKeepsPenceAndRefusesAnEmptyBox()
        Using form As New Form1
            form.Show()
            form.txtReference.Text = "42"
            form.txtWeight.Text = "12"
            form.txtQuantity.Text = "7"
            form.txtBuying.Text = "3.50"
            ' txtSale is still empty, so the click must warn and, as the next assert shows, must
            ' not pad anything.
            Assert.Equal("Enter numeric values only", Message(Answer(Sub() form.BtnPurchase.PerformClick())))
            Assert.Equal("42", form.txtReference.Text)
            form.txtSale.Text = "1234"
            form.nudCalcMethod.Value = 2
            form.BtnPurchase.PerformClick()
            ' Traced: "42" pads to six digits as "000042", and 12 and 7 pad to four. "3.50"
            ' becomes "0003.5", dropping the trailing zero but keeping the pence. "1234" already
            ' fills four digits, and nudTypeCode keeps its 1.
            Assert.Equal({"000042", "1", "0012", "0007", "2", "0003.5", "1234"},
                         {form.txtReference.Text, form.nudTypeCode.Text, form.txtWeight.Text, form.txtQuantity.Text,
                          form.nudCalcMethod.Text, form.txtBuying.Text, form.txtSale.Text})
        End Using
    End Sub

End Class
