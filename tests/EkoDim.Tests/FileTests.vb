Imports System.IO
Imports EkoDim

Public Class FileTests

    <Test>
    Public Sub SavedCalculationOpensWithItsValues()
        ' Fields are also set on pipe types other than the chosen twin pipe, so the round trip
        ' shows that the file keeps every pipe's values and not only the active one's.
        Dim values As ValueCollection = NewCalculation(ValueCollection.PipeTypes.Double, 80, "Serie 3", 40)
        values.CustomerName = "Kund"
        values.SinglePipe.DN = 150
        values.SingleFlexPipe.DY = 77
        values.DoubleFlexPipe.Serie = "Serie 2"
        ' A random name in the temp folder keeps runs apart, and the Finally block deletes the
        ' file even when an assert fails.
        Dim file As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".ed3")
        Try
            Utillity.SaveToFile(values, file)
            Dim opened As ValueCollection = Utillity.OpenFile(file)

            Assert.That(opened.CustomerName, [Is].EqualTo("Kund"))
            Assert.That(opened.Lifespan, [Is].EqualTo(40))
            Assert.That(opened.PipeType, [Is].EqualTo(ValueCollection.PipeTypes.Double))
            Assert.That(opened.DoublePipe.DN, [Is].EqualTo(80))
            ' DY is not set by the test, so 315 is the value the calculation already had for twin
            ' DN 80 Serie 3, read back from the file.
            Assert.That(opened.DoublePipe.DY, [Is].EqualTo(315))
            Assert.That(opened.DoublePipe.C, [Is].EqualTo(values.DoublePipe.C))
            Assert.That(opened.SinglePipe.DN, [Is].EqualTo(150))
            Assert.That(opened.SingleFlexPipe.DY, [Is].EqualTo(77))
            Assert.That(opened.DoubleFlexPipe.Serie, [Is].EqualTo("Serie 2"))
        Finally
            System.IO.File.Delete(file)
        End Try
    End Sub

End Class
