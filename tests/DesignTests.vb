Public Class DesignTests
    <Fact>
    Public Sub CapacityCurvesAreDrawnForTheCheckedMethods()
        Ui.Run(Sub()
                   Dim design = Flow.Designed()
                   Assert.Empty(Ui.Messages.Skip(1))
                   Assert.True(design.Chart2.Series.Count > 10)
               End Sub)
    End Sub
End Class
