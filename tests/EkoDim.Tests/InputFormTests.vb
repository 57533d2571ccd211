Imports EkoDim

''' <summary>The input form as the program creates it, hosted in a window.</summary>
Public Class InputFormTests

    ''' <summary>
    ''' SetUp makes a new window and input form for each test and TearDown disposes them, so every
    ''' test starts from the defaults.
    ''' </summary>
    Private m_Window As Form
    Private m_Input As UCInputForm

    <SetUp>
    Public Sub ShowForm()
        m_Input = New UCInputForm
        ' The client area is as large as the control, so the control is laid out at its own size.
        m_Window = New Form With {.ClientSize = m_Input.Size}
        m_Window.Controls.Add(m_Input)
        m_Window.Show()
    End Sub

    <TearDown>
    Public Sub CloseForm()
        m_Window.Dispose()
    End Sub

    <Test>
    Public Sub OpensWithTheDefaults()
        Assert.That(m_Input.CBSinglePipeDN.Text, [Is].EqualTo("15"))
        ' Normal mode lists four series; calculation mode adds a blank one, as a later test shows.
        Assert.That(m_Input.CBSingePipeSerie.Items.Count, [Is].EqualTo(4))
        Assert.That(m_Input.CBTout.Text, [Is].EqualTo("85"))
        Assert.That(m_Input.CBTin.Text, [Is].EqualTo("45"))
        Assert.That(m_Input.CBManufacturingModel.Text, [Is].EqualTo("Standard"))
        Assert.That(m_Input.Values.Tout, [Is].EqualTo(85))
        Assert.That(m_Input.tabPipeType.TabPages.Count, [Is].EqualTo(4))
        Assert.That(m_Input.LblTextCustomer.Text, [Is].Not.Empty)
        ' The customer box must start at or right of the label's right edge, so the label text
        ' never runs under it.
        Assert.That(m_Input.tbCustomer.Left, [Is].GreaterThan(m_Input.LblTextCustomer.Right - 1))
    End Sub

    <Test>
    Public Sub ChoosingADimensionFillsThePipe()
        ' Setting SelectedIndex through FindStringExact fires the same selection events as a
        ' user's pick, and these fill the pipe from the dimension table.
        m_Input.CBSinglePipeDN.SelectedIndex = m_Input.CBSinglePipeDN.FindStringExact("100")
        m_Input.CBSingePipeSerie.SelectedIndex = m_Input.CBSingePipeSerie.FindStringExact("Serie 1")

        Dim pipe As SinglePipeType = m_Input.Values.SinglePipe
        Assert.That(pipe.DN, [Is].EqualTo(100))
        Assert.That(pipe.DE, [Is].EqualTo(114.3).Within(0.0000001))
        Assert.That(pipe.DY, [Is].EqualTo(200))
        Assert.That(pipe.D, [Is].EqualTo(3.2))
        Assert.That(pipe.C, [Is].EqualTo(0.25))
        ' The numeric boxes show the looked-up DE and DY as well as Values holding them.
        Assert.That(CDbl(m_Input.tbSinglePipeDE.Value), [Is].EqualTo(114.3).Within(0.0000001))
        Assert.That(CDbl(m_Input.tbSinglePipeDY.Value), [Is].EqualTo(200))
    End Sub

    <Test>
    Public Sub KontiResetsThePentane()
        m_Input.CBPentanQuantity.SelectedIndex = m_Input.CBPentanQuantity.FindStringExact("35")
        Assert.That(m_Input.Values.PentanAmount, [Is].EqualTo(35))

        ' Index 1 is Konti; choosing it sets PTotal to 80 and brings pentane back from 35 to 20,
        ' both in Values and in the combo.
        m_Input.CBManufacturingModel.SelectedIndex = 1

        Assert.That(m_Input.Values.ManufactorModel, [Is].EqualTo(ValueCollection.ManufactorModels.Konti))
        Assert.That(m_Input.Values.PTotal, [Is].EqualTo(80))
        Assert.That(m_Input.Values.PentanAmount, [Is].EqualTo(20))
        Assert.That(m_Input.CBPentanQuantity.Text, [Is].EqualTo("20"))
    End Sub

    <Test>
    Public Sub TypedPriceAndSupplyTemperatureNeedANumber()
        m_Input.TBEnergyPrice.Text = ""
        ' Neither an empty box nor a lone minus sign is taken as a price, so EnergyPrice keeps 0.4
        ' until "125" is typed.
        m_Input.TBEnergyPrice.Text = "-"
        Assert.That(m_Input.Values.EnergyPrice, [Is].EqualTo(0.4))
        m_Input.TBEnergyPrice.Text = "125"
        Assert.That(m_Input.Values.EnergyPrice, [Is].EqualTo(125))

        m_Input.InputMode = UCInputForm.InputModes.Advanced
        ' In calculation mode an empty supply temperature fails validation, and Tout keeps its
        ' last number, 85.
        m_Input.CBTout.Text = ""
        Assert.That(m_Window.ValidateChildren(), [Is].False)
        Assert.That(m_Input.Values.Tout, [Is].EqualTo(85))
    End Sub

    <Test>
    Public Sub CalculationModeFreesDyAndAddsABlankSerie()
        ' Calculation mode puts a blank serie first, adds a third twin flex serie and makes DY
        ' editable; going back to Normal undoes all three.
        m_Input.InputMode = UCInputForm.InputModes.Advanced
        Assert.That(m_Input.CBSingePipeSerie.Items(0), [Is].EqualTo(""))
        Assert.That(m_Input.CBDoubleFlexPipeSerie.Items.Count, [Is].EqualTo(3))
        Assert.That(m_Input.tbSinglePipeDY.ReadOnly, [Is].False)

        m_Input.InputMode = UCInputForm.InputModes.Normal
        Assert.That(m_Input.CBSingePipeSerie.Items(0), [Is].EqualTo("Serie 1"))
        Assert.That(m_Input.CBDoubleFlexPipeSerie.Items.Count, [Is].EqualTo(2))
        Assert.That(m_Input.tbSinglePipeDY.ReadOnly, [Is].True)
    End Sub

End Class
