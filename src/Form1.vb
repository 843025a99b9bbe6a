''' <summary>
''' A Windows form that works out tax on an entered amount, either adding it to a net amount or
''' extracting it from a gross one, at one of three fixed rates (10%, 15%, 20%) or a user-chosen
''' percentage. The four radio buttons pick the rate and relabel the buttons and tax label as GST,
''' VAT or both. The add and subtract handlers read and reformat the amount box, then compute
''' through the shared Decimal fields and write the subtotal, tax and total boxes. They zero those
''' fields afterwards, so nothing carries between clicks. Any runtime error inside either handler
''' ends in a "Number too large" message box, and the reset button restores the starting state.
''' </summary>
Public Class Form1

    Private Const ProgDate As String = "04/08/2025"
    Private Const ProgVer As String = "1.19.0.0"

    Dim Amount As Decimal
    Dim Subtotal As Decimal
    Dim GST As Decimal
    Dim Total As Decimal
    Dim Percent As Decimal
    Dim fTemp As String = System.IO.Path.GetTempPath()

    ''' <summary>
    ''' The form starts with the first rate selected and the percentage spinner disabled, matching
    ''' what that option's CheckedChanged handler sets.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        opt_Option_1.Checked = True
        NumericUpDown1.Enabled = False
        Text = "GST/VAT Calculator v" & ProgVer & " (" & ProgDate & ") - FREEWARE"
        Label5.Text = "Copyright © 2017-" & DateAndTime.Year(DateAndTime.Now).ToString & " Mark Pelrivan - All rights reserved."
        LinkLabel1.LinkColor = Color.Blue ' Link (not visited)
        LinkLabel1.VisitedLinkColor = Color.Blue ' Link (visited)
    End Sub


    Private Sub btn_Add_GST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Add_GST.Click
        On Error GoTo Error_Handler
        If txt_Amount.Text = "" Then
            txt_Amount.Text = 0
        End If
        ' Format rounds to two decimals and adds group separators, and the CDec calls below read
        ' that text back, so the maths uses the rounded value, e.g. "1234.567" shows as "1,234.57"
        ' and is computed as 1234.57.
        txt_Amount.Text = Format(CDec(txt_Amount.Text), "###,###,###,###,##0.00")
        If opt_Option_1.Checked = True Then
            Amount = CDec(txt_Amount.Text)
            Subtotal = Amount
            ' Adding tax treats the amount as net: at 10%, 200 gives GST 20 and total 220.
            GST = Amount * 0.1
            Total = Amount * 1.1
        End If
        If opt_Option_2.Checked = True Then
            Amount = CDec(txt_Amount.Text)
            Subtotal = Amount
            GST = Amount * 0.15
            Total = Amount * 1.15
        End If
        If opt_Option_3.Checked = True Then
            Amount = CDec(txt_Amount.Text)
            Subtotal = Amount
            GST = Amount * 0.2
            Total = Amount * 1.2
        End If
        If opt_Option_4.Checked = True Then
            ' The spinner holds a whole percentage, so 12.5 becomes 0.125 and 200 gives tax 25 and
            ' total 225.
            Percent = NumericUpDown1.Value / 100
            Amount = CDec(txt_Amount.Text)
            Subtotal = Amount
            GST = Amount * Percent
            Total = Amount * (Percent + 1)
        End If
        txt_Subtotal.Text = Format(Subtotal, "###,###,###,###,##0.00")
        txt_GST.Text = Format(GST, "###,###,###,###,##0.00")
        txt_Total.Text = Format(Total, "###,###,###,###,##0.00")
        ' Clearing the shared fields leaves no value for the next click to pick up.
        Amount = 0.0
        Subtotal = 0.0
        GST = 0.0
        Total = 0.0
        Exit Sub
' Any error from the parsing, arithmetic or formatting above lands here, whatever its cause, and
' the message shown depends only on the selected option.
Error_Handler:
        Err.Clear()
        If opt_Option_1.Checked = True Then
            MsgBox("Number too large" & vbCrLf & "Maximum Number: 838,488,366,986,797", MsgBoxStyle.Critical, "Number too large")
        End If
        If opt_Option_2.Checked = True Then
            MsgBox("Number too large" & vbCrLf & "Maximum Number: 802,032,351,030,850", MsgBoxStyle.Critical, "Number too large")
        End If
        If opt_Option_3.Checked = True Then
            MsgBox("Number too large" & vbCrLf & "Maximum Number: 768,614,336,404,564", MsgBoxStyle.Critical, "Number too large")
        End If
        If opt_Option_4.Checked = True Then
            ' For the custom rate the limit is computed the same way as the fixed messages above,
            ' which equal this constant divided by 1.1, 1.15 or 1.2; e.g. at 50% the divisor is
            ' 1.5.
            MsgBox("Number too large" & vbCrLf & "Maximum Number: " & Format(922337203685477 / (NumericUpDown1.Value / 100 + 1), "###,###,###,###,##0"), MsgBoxStyle.Critical, "Number too large")
        End If
    End Sub


    Private Sub btn_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Exit.Click
        Application.Exit()
    End Sub


    Private Sub btn_Reset_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Reset_All.Click
        txt_Amount.Text = ""
        txt_Subtotal.Text = ""
        txt_GST.Text = ""
        txt_Total.Text = ""
        ' Checking the first option raises its CheckedChanged only if it was not already checked,
        ' and that handler disables the spinner and restores the GST labels.
        NumericUpDown1.Value = 1.0
        opt_Option_1.Checked = True
    End Sub


    Private Sub btn_Subtract_GST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_Subtract_GST.Click
        On Error GoTo Error_Handler
        If txt_Amount.Text = "" Then
            txt_Amount.Text = 0
        End If
        txt_Amount.Text = Format(CDec(txt_Amount.Text), "###,###,###,###,##0.00")
        If opt_Option_1.Checked = True Then
            Amount = CDec(txt_Amount.Text)
            ' Subtracting tax treats the amount as gross: at 10%, 220 gives subtotal 200 and GST
            ' 20.
            Subtotal = Amount / 1.1
            GST = Amount - Subtotal
            Total = Amount
        End If
        If opt_Option_2.Checked = True Then
            Amount = CDec(txt_Amount.Text)
            Subtotal = Amount / 1.15
            GST = Amount - Subtotal
            Total = Amount
        End If
        If opt_Option_3.Checked = True Then
            Amount = CDec(txt_Amount.Text)
            Subtotal = Amount / 1.2
            GST = Amount - Subtotal
            Total = Amount
        End If
        If opt_Option_4.Checked = True Then
            Percent = NumericUpDown1.Value / 100
            Amount = CDec(txt_Amount.Text)
            ' At exactly 100% the whole amount is reported as tax with a zero subtotal, rather
            ' than going through the division below.
            If NumericUpDown1.Value = 100 Then
                Subtotal = Amount - Amount
                GST = Amount
                Total = Amount
            Else
                Subtotal = Amount / (Percent + 1)
                GST = Amount - Subtotal
                Total = Amount
            End If

        End If
        txt_Subtotal.Text = Format(Subtotal, "###,###,###,###,##0.00")
        txt_GST.Text = Format(GST, "###,###,###,###,##0.00")
        txt_Total.Text = Format(Total, "###,###,###,###,##0.00")
        Amount = 0.0
        Subtotal = 0.0
        GST = 0.0
        Total = 0.0
        Exit Sub
Error_Handler:
        Err.Clear()
        ' Unlike the add handler, one fixed limit is shown whatever rate is selected.
        MsgBox("Number too large" & vbCrLf & "Maximum Number: 922,337,203,685,477", MsgBoxStyle.Critical, "Number too large")
    End Sub


    ''' <summary>
    ''' Each option handler only changes labels and the spinner's enabled state; the rate itself is
    ''' read from the Checked flags when a button is clicked.
    ''' </summary>
    Private Sub opt_Option_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_Option_1.CheckedChanged
        NumericUpDown1.Enabled = False
        btn_Add_GST.Text = "Add GST"
        btn_Subtract_GST.Text = "Subtract GST"
        lbl_GST.Text = "GST:"
    End Sub

    Private Sub opt_Option_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_Option_2.CheckedChanged
        NumericUpDown1.Enabled = False
        btn_Add_GST.Text = "Add GST"
        btn_Subtract_GST.Text = "Subtract GST"
        lbl_GST.Text = "GST:"
    End Sub

    Private Sub opt_Option_3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_Option_3.CheckedChanged
        NumericUpDown1.Enabled = False
        btn_Add_GST.Text = "Add VAT"
        btn_Subtract_GST.Text = "Subtract VAT"
        lbl_GST.Text = "VAT:"
    End Sub

    Private Sub opt_Option_4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt_Option_4.CheckedChanged
        NumericUpDown1.Enabled = True
        btn_Add_GST.Text = "Add GST/VAT"
        btn_Subtract_GST.Text = "Subtract GST/VAT"
        lbl_GST.Text = "GST/VAT:"
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("https://www.freeware-tools.example")
    End Sub

    Private Sub Link_Email_Link_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Link_Email_Link.LinkClicked
        ' The subject carries the form's title, which Form1_Load builds from the program version
        ' and date constants.
        Process.Start("mailto:Mark Pelrivan <support@freeware-tools.example>?Subject=Program: " & [Text])
    End Sub

End Class
