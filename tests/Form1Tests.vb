Namespace Spectrum
Public Class Form1Tests
    Private Shared ReadOnly Boxes As String() = {"FileName", "StartP", "EndP", "SampleTime", "SampleN", "DataN",
        "MeanT", "Number", "PeakS", "Epsilon", "Diverge", "PeakF"}

    Private Shared Function Box(form As Form, name As String) As TextBox
        Return CType(form.Controls(name), TextBox)
    End Function

    Private Shared Sub Click(form As Form, name As String)
        CType(form.Controls(name), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub ReenterClearsTheBoxesAndSetsTheHeaderLinesTo27()
        Using form As New Form1()
            form.Show()
            For Each name In Boxes
                Box(form, name).Text = "5"
            Next
            Box(form, "LineH").Text = "3"
            Click(form, "Button3")
            For Each name In Boxes
                Assert.Equal("", Box(form, name).Text.Trim())
            Next
            Assert.Equal("27", Box(form, "LineH").Text)
        End Using
    End Sub
End Class
End Namespace
