''' <summary>
''' Tests the Form1 timer calculator by filling its input controls, clicking a calculation link and
''' reading back the field that link fills. SetFields writes all five inputs, ClickLink raises the
''' link's click through LinkLabel's own event path, and Field reads a result as a Decimal. Each
''' test uses only the Form1 instance held by that test's class instance. One test also starts the
''' main form through the VB application framework to check its defaults.
''' </summary>
Public Class Form1Tests

    ''' <summary>
    ''' xUnit builds a new class instance for each Fact, so every test starts from a fresh,
    ''' never-shown Form1.
    ''' </summary>
    Private ReadOnly form As New Form1

    Private Sub SetFields(clock As String, prescaler As String, ocr As Decimal, freq As Decimal, toggle As Boolean)
        form.Controls("cbxscl").Text = clock
        form.Controls("cbxpsc").Text = prescaler
        CType(form.Controls("nudOCR"), NumericUpDown).Value = ocr
        CType(form.Controls("nudCTC"), NumericUpDown).Value = freq
        CType(form.Controls("CheckBox1"), CheckBox).Checked = toggle
    End Sub

    ' Clicks the link as a user would, so that the form's Handles wiring runs.
    Private Sub ClickLink(name As String)
        Dim link = CType(form.Controls(name), LinkLabel)
        ' OnLinkClicked is protected, so reflection calls it with the first link. This raises
        ' LinkClicked exactly as a real click does.
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    Private Function Field(name As String) As Decimal
        Dim c = form.Controls(name)
        If TypeOf c Is NumericUpDown Then Return CType(c, NumericUpDown).Value
        ' Combo boxes hold text, so CDec parses it and throws if the text is not a number.
        Return CDec(c.Text)
    End Function

    <Fact>
    Public Sub StartOpensForm1WithDefaults()
        Dim appType = GetType(Form1).Assembly.GetType("Timerrechner2._0.My.MyApplication")
        ' Passing True allows a non-public constructor.
        Dim app = Activator.CreateInstance(appType, True)
        ' OnCreateMainForm is what assigns MainForm. Without this call, the property read below
        ' returns Nothing.
        appType.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(app, Nothing)
        Dim main = CType(appType.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(app), Form)
        Assert.IsType(Of Form1)(main)
        Assert.Equal("Timerrechner2.0", main.Text)
        Assert.Equal("1000000", main.Controls("cbxscl").Text)
        Assert.Equal("1", main.Controls("cbxpsc").Text)
        Assert.Equal("0", main.Controls("nudOCR").Text)
        Assert.Equal("0.000", main.Controls("nudCTC").Text)
        Assert.False(CType(main.Controls("CheckBox1"), CheckBox).Checked)
    End Sub

    <Fact>
    Public Sub CtcFrequencyCalculated()
        SetFields("1000000", "8", 124, 0, False)
        ClickLink("LinkLabel4")
        ' 1,000,000 / (8 × (124 + 1)) = 1000.
        Assert.Equal(1000D, Field("nudCTC"))
        ' With CheckBox1 checked, the same inputs are expected to give half the frequency, 500.
        SetFields("1000000", "8", 124, 0, True)
        ClickLink("LinkLabel4")
        Assert.Equal(500D, Field("nudCTC"))
    End Sub

    <Fact>
    Public Sub OcrCalculated()
        SetFields("1000000", "8", 0, 1000, False)
        ClickLink("LinkLabel3")
        ' Working back from 1000: 1,000,000 / (8 × 1000) − 1 = 124. Halving the target frequency
        ' while toggling gives the same OCR.
        Assert.Equal(124D, Field("nudOCR"))
        SetFields("1000000", "8", 0, 500, True)
        ClickLink("LinkLabel3")
        Assert.Equal(124D, Field("nudOCR"))
    End Sub

    <Fact>
    Public Sub PrescalerCalculated()
        SetFields("1000000", "1", 124, 1000, False)
        ClickLink("LinkLabel2")
        Assert.Equal(8D, Field("cbxpsc"))
        SetFields("1000000", "1", 124, 500, True)
        ClickLink("LinkLabel2")
        Assert.Equal(8D, Field("cbxpsc"))
    End Sub

    <Fact>
    Public Sub SystemClockCalculated()
        SetFields("1", "8", 124, 1000, False)
        ClickLink("LinkLabel1")
        Assert.Equal(1000000D, Field("cbxscl"))
        SetFields("1", "8", 124, 500, True)
        ClickLink("LinkLabel1")
        Assert.Equal(1000000D, Field("cbxscl"))
    End Sub

    <Fact>
    Public Sub BadInputReportedAndFieldsKept()
        SetFields("1000000", "abc", 124, 1000, False)
        Dim title As String = Nothing
        ' A message box blocks the click. This timer closes any form other than the one under test
        ' after 100 ms and keeps that form's title.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   ' ToList copies the collection, so closing forms inside the
                                   ' loop is allowed.
                                   For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                       If f IsNot form Then
                                           title = f.Text
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        ClickLink("LinkLabel4")
        Assert.Equal("Fatal Error", title)
        Assert.Equal("abc", form.Controls("cbxpsc").Text)
        ' The CTC field still holds its input value, so the failed calculation wrote nothing.
        Assert.Equal(1000D, Field("nudCTC"))
    End Sub

End Class
