Public Class Form1Tests

    <Fact>
    Public Sub StartOpensForm1OnTopWithItsButtons()
        Using form As New HydraRemoval.Form1
            form.Show()
            Assert.True(form.TopMost)
            Assert.Equal("Kill task", form.Controls("Button1").Text)
            Assert.Equal("Remove Registry Key", form.Controls("Button2").Text)
        End Using
    End Sub

End Class
