Namespace Spectrum
Public Class Form1Tests
    ''' <summary>
    ''' These boxes should come back blank after Button3; LineH is left out because Button3 resets
    ''' it to 27 instead.
    ''' </summary>
    Private Shared ReadOnly Boxes As String() = {"FileName", "StartP", "EndP", "SampleTime", "SampleN", "DataN",
        "MeanT", "Number", "PeakS", "Epsilon", "Diverge", "PeakF"}

    Private Shared Function Box(form As Form, name As String) As TextBox
        ' The lookup is by control Name among the form's own controls, and the cast fails if that
        ' control is not a TextBox.
        Return CType(form.Controls(name), TextBox)
    End Function

    Private Shared Sub Click(form As Form, name As String)
        ' PerformClick raises Click only for a visible, enabled button, so each test calls
        ' form.Show() first.
        CType(form.Controls(name), Button).PerformClick()
    End Sub

    ' Writes a data file of headerLines header lines, then the lines given, and returns its path.
    Private Shared Function DataFile(headerLines As Integer, lines As IEnumerable(Of String)) As String
        Dim path = System.IO.Path.GetTempFileName()
        ' Every header line is the text "header", followed by one value per line.
        File.WriteAllLines(path, Enumerable.Repeat("header", headerLines).Concat(lines))
        Return path
    End Function

    ' Values sin(2π·i/period) for i = 0 to count - 1, with six decimals.
    Private Shared Function Sine(count As Integer, period As Double) As IEnumerable(Of String)
        ' With period 16, i = 4 gives sin(π/2), which is written as 1.000000.
        Return Enumerable.Range(0, count).Select(Function(i) Math.Sin(2 * Math.PI * i / period).ToString("F6"))
    End Function

    ''' <summary>
    ''' Every test passes endPoint as 1 plus sampleCount (1025 for 1024), with a sample time of 0.5.
    ''' </summary>
    Private Shared Sub Analyse(form As Form, path As String, endPoint As String, sampleCount As String)
        Box(form, "FileName").Text = path
        Box(form, "StartP").Text = "1"
        Box(form, "EndP").Text = endPoint
        Box(form, "SampleTime").Text = "0.5"
        Box(form, "SampleN").Text = sampleCount
        Click(form, "Button2")
    End Sub

    <Fact>
    Public Sub ReenterClearsTheBoxesAndSetsTheHeaderLinesTo27()
        Using form As New Form1()
            form.Show()
            For Each name In Boxes
                ' Giving every box a value first means that a box left untouched would fail the
                ' blank check.
                Box(form, name).Text = "5"
            Next
            ' The value 3 differs from 27, so the assertion below can only pass if Button3 resets
            ' LineH.
            Box(form, "LineH").Text = "3"
            Click(form, "Button3")
            For Each name In Boxes
                Assert.Equal("", Box(form, name).Text.Trim())
            Next
            Assert.Equal("27", Box(form, "LineH").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnalyseGivesThePeriodAndWaveCountOfAnEightSecondSine()
        Using form As New Form1()
            form.Show()
            ' Sixteen samples per period at 0.5 s each make an 8 s period, or 0.125 Hz, matching
            ' MeanT and PeakF below.
            Analyse(form, DataFile(27, Sine(2048, 16)), "1025", "1024")
            Assert.Equal("2048", Box(form, "DataN").Text)
            Assert.Equal("8.000", Box(form, "MeanT").Text)
            Assert.Equal("0.125", Box(form, "PeakF").Text)
            Assert.Equal("63", Box(form, "Number").Text)
            Assert.Equal("0.016", Box(form, "Epsilon").Text)
            Assert.Equal("0.397", Box(form, "Diverge").Text)
            Assert.Equal("149.051", Box(form, "PeakS").Text)
            ' One period in the window: the peak lies in the lowest non-zero bin, 1/32 Hz.
            Analyse(form, DataFile(27, Sine(64, 64)), "65", "64")
            Assert.Equal("0.031", Box(form, "PeakF").Text)
            Assert.Equal("9.003", Box(form, "PeakS").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnalyseReadsUpToTheFirstLineThatIsNotANumber()
        Using form As New Form1()
            form.Show()
            Analyse(form, DataFile(27, Sine(40, 16).Concat({"end", "1", "2"})), "33", "32")
            Assert.Equal("40", Box(form, "DataN").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DrawShowsTheNumberOfValues()
        Using form As New Form1()
            form.Show()
            ' LineH is left at its default here, and Button1 counts the values without needing the
            ' analysis boxes.
            Box(form, "FileName").Text = DataFile(27, Sine(2048, 16))
            Click(form, "Button1")
            Assert.Equal("2048", Box(form, "DataN").Text)
            ' Past the 20000 values that the window takes, reading stops at the last slot.
            Box(form, "FileName").Text = DataFile(27, Sine(20500, 16))
            Click(form, "Button1")
            Assert.Equal("20001", Box(form, "DataN").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DrawWithNoHeaderLinesReadsTheWholeFile()
        Using form As New Form1()
            form.Show()
            Box(form, "FileName").Text = DataFile(0, Sine(600, 200))
            ' With no header lines, the first line of the file is already a value.
            Box(form, "LineH").Text = "0"
            Click(form, "Button1")
            Assert.Equal("600", Box(form, "DataN").Text)
        End Using
    End Sub
End Class
End Namespace
