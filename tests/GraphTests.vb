Public Class GraphTests
    <Fact>
    Public Sub AxesAndCurveDrawnInColourAndSaved()
        Dim f = NewForm()
        f.Tab_jsq.SelectedTab = f.TabPImage
        f.ColorHan.Color = Color.Red
        OnModal(Sub() f.ButtonHanColor.PerformClick(), Sub(d) Choose(d, "OK"))
        Assert.Equal(Color.Red.ToArgb(), f.ButtonHanColor.BackColor.ToArgb())
        f.TextHanX1.Text = "-2" : f.TextHanX2.Text = "8" : f.TextHanY1.Text = "-2"
        f.ButtonHanZB.PerformClick()
        Assert.Equal("8", f.TextHanY2.Text)
        f.TextHanX.Text = "x^2"
        f.ButtonHanTX.PerformClick()
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".bmp")
        OnModal(Sub() f.ButtonHanS.PerformClick(), Sub(d)
                                                        d.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "").Text = file
                                                        Choose(d, "Save")
                                                    End Sub)
        Using saved As New Bitmap(file)
            Dim red = Function(x As Integer, y As Integer) saved.GetPixel(x, y).ToArgb() = Color.Red.ToArgb()
            ' (0,0) maps to (67,187): both axes pass there, and so does the parabola's vertex.
            Assert.True(red(67, 187) AndAlso red(67, 120) AndAlso red(150, 187))
            Assert.False(red(57, 120) OrElse red(150, 199))
            ' (2,4) maps to (107,107), a point of the curve and of neither axis.
            Assert.True(red(107, 107))
        End Using
        ' Cancelling the dialog the next time writes nothing, not even to the name saved before.
        IO.File.Delete(file)
        OnModal(Sub() f.ButtonHanS.PerformClick(), Sub(d) d.Close())
        Assert.False(IO.File.Exists(file))
        ' A range of one x value has no step: the plot returns at once instead of looping.
        Click(f.ButtonHanC)
        f.TextHanX1.Text = "1" : f.TextHanX2.Text = "1"
        f.ButtonHanTX.PerformClick()
    End Sub
End Class
