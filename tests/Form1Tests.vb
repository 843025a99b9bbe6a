''' <summary>
''' Drives Form1 as the program creates and shows it: controls are found by name, filled in and
''' clicked, and the result boxes are read back.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' Showing the form, not just constructing it, raises its Load event, so any setup done there
    ''' has run before a test reads or sets a control.
    ''' </summary>
    Private Shared Function ShowForm1() As Form1
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' The search takes in nested containers; index 0 throws when no control has the name, and the
    ''' cast throws when the control is of another type, so a renamed or retyped control fails the
    ''' test at once.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(form As Form1, name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub Start_ShowsTitleCopyrightAndAustraliaWithCustomRateDisabled()
        Using form = ShowForm1()
            Assert.Equal("GST/VAT Calculator v1.19.0.0 (04/08/2025) - FREEWARE", form.Text)
            Assert.Contains("2017-" & Date.Now.Year & " ", Find(Of Label)(form, "Label5").Text)
            Assert.True(Find(Of RadioButton)(form, "opt_Option_1").Checked)
            Assert.False(Find(Of NumericUpDown)(form, "NumericUpDown1").Enabled)
        End Using
    End Sub

    <Theory>
    <InlineData("opt_Option_1", "123.45", "1,357.95")>
    <InlineData("opt_Option_2", "185.18", "1,419.68")>
    <InlineData("opt_Option_3", "246.90", "1,481.40")>
    <InlineData("opt_Option_4", "154.31", "1,388.81")>
    Public Sub AddTax_FormatsAmountAndAddsTheChosenRate(rateOption As String, tax As String, total As String)
        Using form = ShowForm1()
            ' The custom rate is set in every row, but only the fourth option's expected tax
            ' follows it: 1234.5 × 12.5% = 154.3125, shown as 154.31; the other rows give 10%, 15%
            ' and 20% of 1234.5.
            Find(Of NumericUpDown)(form, "NumericUpDown1").Value = 12.5D
            Find(Of RadioButton)(form, rateOption).Checked = True
            Find(Of TextBox)(form, "txt_Amount").Text = "1234.5"
            Find(Of Button)(form, "btn_Add_GST").PerformClick()
            ' The entered amount is written back with a thousands separator and two decimals, and
            ' the subtotal shows that same figure.
            Assert.Equal("1,234.50", Find(Of TextBox)(form, "txt_Amount").Text)
            Assert.Equal("1,234.50", Find(Of TextBox)(form, "txt_Subtotal").Text)
            Assert.Equal(tax, Find(Of TextBox)(form, "txt_GST").Text)
            Assert.Equal(total, Find(Of TextBox)(form, "txt_Total").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AddTax_EmptyAmountGivesZeroEverywhere()
        Using form = ShowForm1()
            ' Nothing is typed, so an empty amount is read as zero rather than raising an error.
            Find(Of Button)(form, "btn_Add_GST").PerformClick()
            For Each name In {"txt_Amount", "txt_Subtotal", "txt_GST", "txt_Total"}
                Assert.Equal("0.00", Find(Of TextBox)(form, name).Text)
            Next
        End Using
    End Sub

    <Theory>
    <InlineData("opt_Option_1", 12.5, "1100", "1,000.00", "100.00")>
    <InlineData("opt_Option_2", 12.5, "1150", "1,000.00", "150.00")>
    <InlineData("opt_Option_3", 12.5, "1200", "1,000.00", "200.00")>
    <InlineData("opt_Option_4", 12.5, "1125", "1,000.00", "125.00")>
    <InlineData("opt_Option_4", 100, "250", "0.00", "250.00")>
    Public Sub SubtractTax_SplitsTheTaxInclusiveAmount(rateOption As String, rate As Decimal, amount As String, subtotal As String, tax As String)
        Using form = ShowForm1()
            Find(Of NumericUpDown)(form, "NumericUpDown1").Value = rate
            Find(Of RadioButton)(form, rateOption).Checked = True
            Find(Of TextBox)(form, "txt_Amount").Text = amount
            Find(Of Button)(form, "btn_Subtract_GST").PerformClick()
            Assert.Equal(subtotal, Find(Of TextBox)(form, "txt_Subtotal").Text)
            Assert.Equal(tax, Find(Of TextBox)(form, "txt_GST").Text)
            ' Subtracting leaves the total equal to the amount box, whatever formatting the click
            ' applied to it.
            Assert.Equal(Find(Of TextBox)(form, "txt_Amount").Text, Find(Of TextBox)(form, "txt_Total").Text)
        End Using
    End Sub

    <Theory>
    <InlineData("btn_Add_GST", "opt_Option_1", "838,488,366,986,797")>
    <InlineData("btn_Add_GST", "opt_Option_3", "768,614,336,404,564")>
    <InlineData("btn_Add_GST", "opt_Option_4", "913,205,152,163,839")>
    <InlineData("btn_Subtract_GST", "opt_Option_1", "922,337,203,685,477")>
    Public Sub Calculate_InputThatIsNoNumberShowsNumberTooLarge(button As String, rateOption As String, maximum As String)
        Using form = ShowForm1()
            Find(Of RadioButton)(form, rateOption).Checked = True
            ' The message box is modal: the timer ticks inside its loop, reads its text and closes it.
            Dim message As String = Nothing
            ' A WinForms timer ticks on the UI thread, so its Tick handler still runs while the
            ' modal box's message loop blocks PerformClick.
            Dim timer As New Timer() With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms
                                           ' Any open form other than Form1 is taken to be the
                                           ' message box.
                                           If TypeOf box IsNot Form1 Then
                                               timer.Stop()
                                               ' The text is read from a private field by
                                               ' reflection, so renaming that field in the box's
                                               ' class makes the lookup fail.
                                               message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                                               box.Close()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            Find(Of TextBox)(form, "txt_Amount").Text = "abc"
            Find(Of Button)(form, button).PerformClick()
            ' PerformClick returns only after the box is closed; if no box ever opens, message
            ' stays Nothing and the assertion fails.
            timer.Dispose()
            Assert.Equal("Number too large" & vbCrLf & "Maximum Number: " & maximum, message)
        End Using
    End Sub

    <Theory>
    <InlineData("opt_Option_1", "Add GST", "Subtract GST", "GST:", False)>
    <InlineData("opt_Option_2", "Add GST", "Subtract GST", "GST:", False)>
    <InlineData("opt_Option_3", "Add VAT", "Subtract VAT", "VAT:", False)>
    <InlineData("opt_Option_4", "Add GST/VAT", "Subtract GST/VAT", "GST/VAT:", True)>
    Public Sub ChooseRate_SetsCaptionsTaxLabelAndCustomBox(rateOption As String, addCaption As String, subtractCaption As String, taxLabel As String, customEnabled As Boolean)
        Using form = ShowForm1()
            ' Another option is checked first, so that the row's option changes even when it is Australia.
            Find(Of RadioButton)(form, If(rateOption = "opt_Option_4", "opt_Option_3", "opt_Option_4")).Checked = True
            Find(Of RadioButton)(form, rateOption).Checked = True
            Assert.Equal(addCaption, Find(Of Button)(form, "btn_Add_GST").Text)
            Assert.Equal(subtractCaption, Find(Of Button)(form, "btn_Subtract_GST").Text)
            Assert.Equal(taxLabel, Find(Of Label)(form, "lbl_GST").Text)
            ' Only the fourth option enables the custom rate box.
            Assert.Equal(customEnabled, Find(Of NumericUpDown)(form, "NumericUpDown1").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Reset_ClearsBoxesAndRestoresRateAndAustralia()
        Using form = ShowForm1()
            Find(Of RadioButton)(form, "opt_Option_4").Checked = True
            Find(Of NumericUpDown)(form, "NumericUpDown1").Value = 12.5D
            Find(Of TextBox)(form, "txt_Amount").Text = "100"
            Find(Of Button)(form, "btn_Add_GST").PerformClick()
            Find(Of Button)(form, "btn_Reset_All").PerformClick()
            For Each name In {"txt_Amount", "txt_Subtotal", "txt_GST", "txt_Total"}
                Assert.Equal("", Find(Of TextBox)(form, name).Text)
            Next
            ' Reset puts the custom rate back to 1, not to the 12.5 set above, and checks the
            ' first option again.
            Assert.Equal(1D, Find(Of NumericUpDown)(form, "NumericUpDown1").Value)
            Assert.True(Find(Of RadioButton)(form, "opt_Option_1").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        ' No Using block: clicking Exit closes the form itself, and closing a form shown with Show
        ' disposes it, which IsDisposed then confirms.
        Dim form = ShowForm1()
        Find(Of Button)(form, "btn_Exit").PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

End Class
