''' <summary>
''' Each link solves the timer relation frequency = clock / (prescaler × (1 + OCR)) for one of its
''' four values, using the other three. The handlers share no state beyond the form controls, which
''' they read and write directly. When the checkbox is ticked, the prescaler counts twice in every
''' calculation. Failed parsing, division by zero and out-of-range results are caught and shown in a
''' message box.
''' </summary>
Public Class Form1

    Private Sub LinkLabel4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel4.LinkClicked
        Try
            Dim freq As Decimal = nudCTC.Value
            Dim prescaler As Decimal = CDec(cbxpsc.Text)
            Dim systemclock As Decimal = CDec(cbxscl.Text)
            Dim ocr As Decimal = nudOCR.Value
            If CheckBox1.Checked Then prescaler *= 2
            ' With clock 16000000, prescaler 64 and OCR 249, this gives 16000000 / (64 × 250) =
            ' 1000; ticking the checkbox makes the prescaler 128, which gives 500.
            freq = systemclock / (prescaler * (1 + ocr))
            nudCTC.Value = freq
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fatal Error")
        End Try
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Try
            Dim freq As Decimal = nudCTC.Value
            Dim prescaler As Decimal = CDec(cbxpsc.Text)
            Dim systemclock As Decimal = CDec(cbxscl.Text)
            Dim ocr As Decimal = nudOCR.Value
            If CheckBox1.Checked Then prescaler *= 2
            ' A zero frequency raises a divide-by-zero exception, which the Catch reports.
            ocr = (systemclock / (prescaler * freq)) - 1
            nudOCR.Value = ocr
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fatal Error")
        End Try
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Try
            Dim freq As Decimal = nudCTC.Value
            Dim prescaler As Decimal = CDec(cbxpsc.Text)
            Dim systemclock As Decimal = CDec(cbxscl.Text)
            Dim ocr As Decimal = nudOCR.Value
            prescaler = systemclock / (freq * (1 + ocr))
            ' Halving after solving undoes the doubling the other handlers apply, so the combo box
            ' keeps the undoubled prescaler.
            If CheckBox1.Checked Then prescaler /= 2
            cbxpsc.Text = prescaler.ToString
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fatal Error")
        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            Dim freq As Decimal = nudCTC.Value
            Dim prescaler As Decimal = CDec(cbxpsc.Text)
            Dim systemclock As Decimal = CDec(cbxscl.Text)
            Dim ocr As Decimal = nudOCR.Value
            If CheckBox1.Checked Then prescaler *= 2
            ' This is the same relation rearranged, using the doubled prescaler when the checkbox
            ' is ticked.
            systemclock = freq * (prescaler * (1 + ocr))
            cbxscl.Text = systemclock.ToString
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Fatal Error")
        End Try
    End Sub

End Class
