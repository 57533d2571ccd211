Imports EkoDim

''' <summary>Builds calculations the way the input form fills them, through its presenter.</summary>
Friend Module TestCalculations

    ''' <summary>
    ''' Fills a presenter with fixed climate, temperature, lifespan, interest and price inputs, so
    ''' only the pipe type, DN, series and lifespan vary between test cases, then returns the
    ''' presenter's own Values.
    ''' </summary>
    Friend Function NewCalculation(ByVal type As ValueCollection.PipeTypes, ByVal DN As Integer, ByVal serie As String, Optional ByVal lifespan As Integer = 30) As ValueCollection
        Dim presenter As New UCInputFormPresenter
        presenter.SetManufacturingModel(ValueCollection.ManufactorModels.Standard)
        presenter.SetMy50(0.029)
        presenter.SetTin(45)
        presenter.SetTout(85)
        presenter.SetToutdoor(5)
        presenter.SetLifespan(lifespan)
        presenter.SetInterest(5)
        presenter.SetEnergyPriceDevelopment(3)
        presenter.SetEnergyPrice(0.4)
        presenter.SetPipeType(type)
        ' Any type other than Single goes to the double-pipe setters, which get the same 0.6 and
        ' 1.5 values.
        If type = ValueCollection.PipeTypes.Single Then
            presenter.SetSinglePipeH(0.6)
            presenter.SetSinglePipeLmark(1.5)
            presenter.SetSinglePipeDN(DN, serie)
        Else
            presenter.SetDoublePipeH(0.6)
            presenter.SetDoublePipeLmark(1.5)
            presenter.SetDoublePipeDN(DN, serie)
        End If
        ' Set straight on Values, so DN 100 gives "Projekt 100".
        presenter.Values.ProjectName = "Projekt " & DN
        Return presenter.Values
    End Function

End Module
