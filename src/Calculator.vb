' Computes yearly U values for pipe configurations and compares two configurations in energy and
' money over the years they share. CalculateUValues and CalculateSavings both call CalculateUValue
' once per year. That method derives geometry from the pipe object selected by PipeType, then runs
' tc and purIsolationHeatConductivity to age the insulation conductivity. CalculateSavings turns
' each year's U value into heat loss with HeatLossPerYear and discounts the yearly difference with
' RecalculationFactor. It then nets the result against investments, which are either read from the
' inputs or rebuilt by CalculateInvestment. Nothing is kept between calls; the only shared state
' is the permeability fields, which nothing here writes.
Imports System.Math
Imports EkoDim.ValueCollection

''' <summary>
''' MustInherit and made only of Shared members, so it cannot be instantiated directly and every
''' function is called through the type name.
''' </summary>
Friend MustInherit Class Calculator

    ''' <summary>
    ''' Fed to tc only by the Single and SingleFlex branches of CalculateUValue. The Double and
    ''' DoubleFlex branches pass their own literal values, which differ from these, so changing
    ''' these fields leaves double pipes unaffected.
    ''' </summary>
    Private Shared PermeabilityOxygen As Double = 0.000000000000000145
    Private Shared PermeabilityNitrogen As Double = 0.000000000000000042
    Private Shared PermeabilityCarbonDioxide As Double = 0.00000000000000078
    Private Shared PermeabilityCyklopentan As Double = 0.00000000000000002

    ''' <summary>
    ''' Builds one U value per year from year 0 through input.Lifespan inclusive, plus their plain
    ''' mean. A Lifespan of 10 gives 11 entries in IntermediateHeatTransferValues. The result
    ''' carries input as its InputValues.
    ''' </summary>
    Friend Shared Function CalculateUValues(ByVal input As ValueCollection) As CalculatedValues
        Dim values As New CalculatedValues With {.InputValues = input}
        Dim uvalue As Double
        Dim uSum As Double

        For i As Integer = 0 To input.Lifespan
            uvalue = CalculateUValue(input, i)

            uSum += uvalue
            values.IntermediateHeatTransferValues.Add(uvalue)
        Next

        ' Divides by Lifespan + 1 to match the inclusive loop. A Lifespan of -1 skips the loop and
        ' makes this 0/0, which yields NaN rather than an exception.
        values.IntermediateHeatTransferAverageValue = uSum / (input.Lifespan + 1)
        Return values
    End Function

    ''' <summary>
    ''' Measures what choosing inputToCompare instead of input saves. Each year's heat loss of input
    ''' minus that of inputToCompare is summed, priced and discounted, and then the investment
    ''' difference is subtracted. recalculateInvestment chooses between catalogue prices from
    ''' CalculateInvestment, which reads only the first character of category, and the Investment
    ''' values already on the inputs.
    ''' </summary>
    Friend Shared Function CalculateSavings(ByVal input As ValueCollection, ByVal inputToCompare As ValueCollection, recalculateInvestment As Boolean, category As String) As CalculatedValues
        Dim values As New CalculatedValues
        Dim investmentRecalculated As Double
        Dim investmentToCompareRecalculated As Double
        Dim maxI As Integer
        Dim uSum As Double
        Dim savingsInMoneySum As Double
        Dim uValueInitial As Double
        Dim wh As Double
        Dim wh_1 As Double

        ' Only years that both configurations last are compared: lifespans 30 and 25 give years 1
        ' to 25. Year 0 is skipped, unlike in CalculateUValues, and a shorter lifespan below 1
        ' leaves every sum at zero.
        If inputToCompare.Lifespan < input.Lifespan Then maxI = inputToCompare.Lifespan Else maxI = input.Lifespan

        For i As Integer = 1 To maxI
            uValueInitial = CalculateUValue(input, i)
            ' Only input's U values are recorded, so the list holds maxI entries for years 1 to
            ' maxI, even though InputValues is later set to inputToCompare.
            ' IntermediateHeatTransferAverageValue is not filled here.
            values.IntermediateHeatTransferValues.Add(uValueInitial)

            wh = HeatLossPerYear(uValueInitial, input.Tout, input.Tin, input.Toutdoor)
            wh_1 = HeatLossPerYear(CalculateUValue(inputToCompare, i), inputToCompare.Tout, inputToCompare.Tin, inputToCompare.Toutdoor)
            ' Positive when input loses more heat than inputToCompare in that year, so
            ' EnergySavings is the total heat not lost by switching.
            uSum += (wh - wh_1)

            ' Both sides are discounted with input's price development, interest and energy price.
            ' EnergyPrice is multiplied by 1000 before it is applied to the year's loss
            ' difference.
            savingsInMoneySum += CalculateSavingsInMoney(RecalculationFactor(input.EnergyPriceDevelopment, input.Interest, i), (wh - wh_1), input.EnergyPrice * 1000)
        Next

        If recalculateInvestment = True Then
            investmentRecalculated = CalculateInvestment(input, category)
            investmentToCompareRecalculated = CalculateInvestment(inputToCompare, category)

        Else
            investmentRecalculated = input.Investment
            investmentToCompareRecalculated = inputToCompare.Investment

        End If

        values.InputValues = inputToCompare
        values.EnergySavings = uSum
        values.EnergySavingsInMoney = savingsInMoneySum
        ' Example: investments of 2,800,000 for input and 3,000,000 for inputToCompare give
        ' CostIncreaseBasedOnCatalog 200,000. With discounted savings of 500,000, Result is
        ' 300,000. A negative Result means the discounted savings fall short of the extra
        ' investment.
        values.CostIncreaseBasedOnCatalog = investmentToCompareRecalculated - investmentRecalculated

        ' TotalCost is the compared configuration's investment on its own, not the difference.
        values.TotalCost = investmentToCompareRecalculated

        values.Result = savingsInMoneySum - (investmentToCompareRecalculated - investmentRecalculated)

        Return values
    End Function

    ''' <summary>
    ''' A plain product. A recalculationFactor of 0.75, deltaQ of 136.656 and energyPrice of 500
    ''' give 51,246.
    ''' </summary>
    Friend Shared Function CalculateSavingsInMoney(ByVal recalculationFactor As Double, ByVal deltaQ As Double, ByVal energyPrice As Double) As Double
        Return recalculationFactor * deltaQ * energyPrice
    End Function

    ''' <summary>
    ''' Mean of Tout and Tin less Toutdoor; for example, 80, 40 and 8 give 52. The same expression
    ''' is written inline in HeatLossPerYear and in the TPE step of CalculateUValue, so a change
    ''' here does not reach them.
    ''' </summary>
    Friend Shared Function CalculateDeltaT(ByVal values As ValueCollection) As Double
        Return (values.Tout + values.Tin) / 2 - values.Toutdoor
    End Function

#Region "Private methods"

    ''' <summary>
    ''' Multiplies the U value by the same temperature difference as CalculateDeltaT and by 365*24,
    ''' then by 1000/1000000, which is a division by 1000. Example: U 0.3 with Tout 80, Tin 40 and
    ''' Toutdoor 8 gives 0.3*52*8760/1000 = 136.656.
    ''' </summary>
    Private Shared Function HeatLossPerYear(ByVal intermediateHeatTransferValue As Double, ByVal tempOut As Double, ByVal tempIn As Double, ByVal tempOutdoors As Double) As Double
        Return intermediateHeatTransferValue * ((tempOut + tempIn) / 2 - tempOutdoors) * 365 * 24 * 1000 / 1000000
    End Function

    ''' <summary>
    ''' Compounds the ratio (100 + e)/(100 + r) over t years. For example, e = 2, r = 5 and t = 10
    ''' give (102/105)^10 ≈ 0.748. Equal e and r give 1 in every year, and t = 0 also gives 1.
    ''' </summary>
    Private Shared Function RecalculationFactor(ByVal e As Double, ByVal r As Double, ByVal t As Double) As Double
        Return ((100 + e) / (100 + r)) ^ t
    End Function

    ''' <summary>
    ''' Returns the year's U value for the pipe object that matches values.PipeType; the other pipe
    ''' objects on values are not read. A PipeType outside the four handled cases leaves uvalue at
    ''' 0. Single and SingleFlex run identical steps, and so do Double and DoubleFlex, so an edit to
    ''' one branch must be copied to its twin to keep them in step.
    ''' </summary>
    Private Shared Function CalculateUValue(ByVal values As ValueCollection, ByVal year As Integer) As Double
        Dim uvalue As Double
        Dim m As Double
        Dim r As Double
        Dim r0 As Double
        Dim H As Double
        Dim P As Double
        Dim V As Double
        Dim TPE As Double
        Dim tcSyre As Double
        Dim tcKväve As Double
        Dim tcKoldioxid As Double
        Dim tcPentan As Double
        Dim Lpur As Double
        ' Starts at 0 and is filled by reference during the year-0 call to
        ' purIsolationHeatConductivity. The later call for the requested year reads it back as the
        ' offset to add to the aged conductivity.
        Dim Lpur0 As Double

        Dim A As Double
        Dim Echo As Double
        Dim Ain As Double
        Dim Aout As Double
        Dim EFMdp As Double
        Dim EFMda As Double
        Dim ErOth1 As Double
        Dim ErOth2 As Double
        Dim ErOth3 As Double
        Dim EFMsq As Double
        Dim LambdaP As Double

        Select Case values.PipeType
            Case PipeTypes.Single
                Dim sp As SinglePipeType = values.SinglePipe
                r = (sp.C + (sp.DY / 1000)) / 2
                r0 = (sp.DY / 1000) - 2 * (sp.D / 1000)
                H = sp.H + ((sp.DY / 1000) / 2)
                ' m pulls the mean fluid temperature toward Toutdoor in the TPE step. With the
                ' product of Lmark/My50 and the log ratio positive, m lies between 0 and 1. For
                ' example, a product of 1 gives m = 0.5, which puts TPE halfway between Toutdoor
                ' and the mean fluid temperature.
                m = 1 / (((sp.Lmark / values.My50) * (Log(r0 / (sp.DE / 1000)) / Log((4 * H) / (sp.DY / 1000))) + 1))
                P = PI / 4 * ((r0 ^ 2) - ((sp.DE / 1000) ^ 2))
                TPE = values.Toutdoor + ((values.Tout + values.Tin) / 2 - values.Toutdoor) * m
                V = PI / 2 * (r0 + (sp.DY / 1000))
                ' tc binds its arguments by position. The D/1000 value becomes d, this branch's P
                ' fills tc's V, the permeability fills tc's P, and this branch's V fills a. A
                ' larger tc result makes the matching gas pressure change more slowly from year to
                ' year.
                tcSyre = tc(sp.D / 1000, P, PermeabilityOxygen, TPE, V)
                tcKväve = tc(sp.D / 1000, P, PermeabilityNitrogen, TPE, V)
                tcKoldioxid = tc(sp.D / 1000, P, PermeabilityCarbonDioxide, TPE, V)
                tcPentan = tc(sp.D / 1000, P, PermeabilityCyklopentan, TPE, V)
                ' The year-0 call must come first because it is the only call that writes Lpur0.
                ' It sets Lpur0 so that the year-0 result equals My50, and its own return value is
                ' overwritten on the next line. Without this call, Lpur0 stays 0 and the offset is
                ' lost in every year.
                Lpur = purIsolationHeatConductivity(0, tcSyre, tcKväve, tcKoldioxid, tcPentan, values.PTotal, values.PentanAmount, values.My50, Lpur0)
                Lpur = purIsolationHeatConductivity(year, tcSyre, tcKväve, tcKoldioxid, tcPentan, values.PTotal, values.PentanAmount, values.My50, Lpur0)      'Lpur0 passas med avsikt hit då metoden vid 0 beräknar och därmed skriver över värdet vid "deklaration"
                ' Adds two terms: one scaled by 1/Lmark and built from H, DY and r, and one scaled
                ' by 1/Lpur and built from r0 and DE. It then takes 4*PI over the total. H / r *
                ' (H / r) squares the ratio inside the square root.
                uvalue = (4 * PI / (((1 / sp.Lmark) * (Log((4 * H) / (sp.DY / 1000)) + Log(Sqrt(1 + H / r * (H / r))))) + ((1 / Lpur) * Log(r0 / (sp.DE / 1000)))))

            Case PipeTypes.Double
                Dim dp As DoublePipeType = values.DoublePipe
                ' Unlike the single branches, r here is built from C and DE rather than C and DY.
                r = (dp.C + (dp.DE / 1000)) / 2
                r0 = (dp.DY / 1000) - 2 * (dp.D / 1000)
                H = dp.H + ((dp.DY / 1000) / 2)
                m = 1 / (((dp.Lmark / values.My50) * (Log(r0 / (dp.DE / 1000)) / Log((4 * H) / (dp.DY / 1000))) + 1))
                P = PI / 4 * ((r0 ^ 2) - ((dp.DE / 1000) ^ 2))
                TPE = values.Toutdoor + ((values.Tout + values.Tin) / 2 - values.Toutdoor) * m
                V = PI / 2 * (r0 + (dp.DY / 1000))
                ' Literal permeabilities that differ from the shared fields; the DoubleFlex branch
                ' repeats the same four literals.
                tcSyre = tc(dp.D / 1000, P, 0.000000000000000041, TPE, V)
                tcKväve = tc(dp.D / 1000, P, 0.000000000000000053, TPE, V)
                tcKoldioxid = tc(dp.D / 1000, P, 0.00000000000000055, TPE, V)
                tcPentan = tc(dp.D / 1000, P, 0.000000000000000062, TPE, V)
                Lpur = purIsolationHeatConductivity(0, tcSyre, tcKväve, tcKoldioxid, tcPentan, values.PTotal, values.PentanAmount, values.My50, Lpur0)
                Lpur = purIsolationHeatConductivity(year, tcSyre, tcKväve, tcKoldioxid, tcPentan, values.PTotal, values.PentanAmount, values.My50, Lpur0)      'Lpur0 passas med avsikt hit då metoden vid 0 beräknar och därmed skriver över värdet vid "deklaration"

                Aout = ((dp.DE / 1000) / 2)
                Ain = r0 / 2

                ' Echo is a divisor in A, ErOth1 and ErOth3. If Ain equals r, Echo is zero, those
                ' terms become infinite, ErOth3/ErOth2 becomes NaN, and so the U value is NaN.
                Echo = (Ain ^ 4) - (r ^ 4)
                A = 2 * Aout * (Ain ^ 2) * r / Echo

                EFMdp = (2 * Lpur / dp.Lmark) * Log(2 * H / Ain)
                EFMda = Log((Ain ^ 2) / (2 * r * Aout))
                ' Compares Lpur with Lmark. Equal values give 0, which drops the LambdaP parts of
                ' ErOth1, ErOth2 and ErOth3. For positive inputs the value stays between -1 and 1.
                LambdaP = (Lpur - dp.Lmark) / (Lpur + dp.Lmark)
                ErOth1 = LambdaP * Log((Ain ^ 4) / Echo)
                ErOth2 = 1 + ((Aout / (2 * r)) ^ 2) + LambdaP * (A ^ 2)
                ErOth3 = (Aout / (2 * r) - LambdaP * 2 * Aout * (r ^ 3) / Echo) ^ 2
                ' Inverts the sum of the logarithmic terms minus the correction ErOth3/ErOth2. The
                ' U value is then 4*PI*Lpur times this, so Lpur scales the result directly,
                ' whereas the single branches divide by Lpur inside their sum.
                EFMsq = 1 / (EFMdp + EFMda + ErOth1 - (ErOth3 / ErOth2))
                uvalue = 4 * PI * Lpur * EFMsq

            Case PipeTypes.SingleFlex
                ' Same steps and permeability fields as the Single branch, read from
                ' SingleFlexPipe.
                Dim sfp As SingleFlexPipeType = values.SingleFlexPipe
                r = (sfp.C + (sfp.DY / 1000)) / 2
                r0 = (sfp.DY / 1000) - 2 * (sfp.D / 1000)
                H = sfp.H + ((sfp.DY / 1000) / 2)
                m = 1 / (((sfp.Lmark / values.My50) * (Log(r0 / (sfp.DE / 1000)) / Log((4 * H) / (sfp.DY / 1000))) + 1))
                P = PI / 4 * ((r0 ^ 2) - ((sfp.DE / 1000) ^ 2))
                TPE = values.Toutdoor + ((values.Tout + values.Tin) / 2 - values.Toutdoor) * m
                V = PI / 2 * (r0 + (sfp.DY / 1000))
                tcSyre = tc(sfp.D / 1000, P, PermeabilityOxygen, TPE, V)
                tcKväve = tc(sfp.D / 1000, P, PermeabilityNitrogen, TPE, V)
                tcKoldioxid = tc(sfp.D / 1000, P, PermeabilityCarbonDioxide, TPE, V)
                tcPentan = tc(sfp.D / 1000, P, PermeabilityCyklopentan, TPE, V)
                Lpur = purIsolationHeatConductivity(0, tcSyre, tcKväve, tcKoldioxid, tcPentan, values.PTotal, values.PentanAmount, values.My50, Lpur0)
                Lpur = purIsolationHeatConductivity(year, tcSyre, tcKväve, tcKoldioxid, tcPentan, values.PTotal, values.PentanAmount, values.My50, Lpur0)      'Lpur0 passas med avsikt hit då metoden vid 0 beräknar och därmed skriver över värdet vid "deklaration"
                uvalue = (4 * PI / (((1 / sfp.Lmark) * (Log((4 * H) / (sfp.DY / 1000)) + Log(Sqrt(1 + H / r * (H / r))))) + ((1 / Lpur) * Log(r0 / (sfp.DE / 1000)))))

            Case PipeTypes.DoubleFlex
                ' Same steps and inline literals as the Double branch, read from DoubleFlexPipe.
                Dim dfp As DoubleFlexPipeType = values.DoubleFlexPipe
                r = (dfp.C + (dfp.DE / 1000)) / 2
                r0 = (dfp.DY / 1000) - 2 * (dfp.D / 1000)
                H = dfp.H + ((dfp.DY / 1000) / 2)
                m = 1 / (((dfp.Lmark / values.My50) * (Log(r0 / (dfp.DE / 1000)) / Log((4 * H) / (dfp.DY / 1000))) + 1))
                P = PI / 4 * ((r0 ^ 2) - ((dfp.DE / 1000) ^ 2))
                TPE = values.Toutdoor + ((values.Tout + values.Tin) / 2 - values.Toutdoor) * m
                V = PI / 2 * (r0 + (dfp.DY / 1000))
                tcSyre = tc(dfp.D / 1000, P, 0.000000000000000041, TPE, V)
                tcKväve = tc(dfp.D / 1000, P, 0.000000000000000053, TPE, V)
                tcKoldioxid = tc(dfp.D / 1000, P, 0.00000000000000055, TPE, V)
                tcPentan = tc(dfp.D / 1000, P, 0.000000000000000062, TPE, V)
                Lpur = purIsolationHeatConductivity(0, tcSyre, tcKväve, tcKoldioxid, tcPentan, values.PTotal, values.PentanAmount, values.My50, Lpur0)
                Lpur = purIsolationHeatConductivity(year, tcSyre, tcKväve, tcKoldioxid, tcPentan, values.PTotal, values.PentanAmount, values.My50, Lpur0)      'Lpur0 passas med avsikt hit då metoden vid 0 beräknar och därmed skriver över värdet vid "deklaration"

                Aout = ((dfp.DE / 1000) / 2)
                Ain = r0 / 2

                Echo = (Ain ^ 4) - (r ^ 4)
                A = 2 * Aout * (Ain ^ 2) * r / Echo

                EFMdp = (2 * Lpur / dfp.Lmark) * Log(2 * H / Ain)
                EFMda = Log((Ain ^ 2) / (2 * r * Aout))
                LambdaP = (Lpur - dfp.Lmark) / (Lpur + dfp.Lmark)
                ErOth1 = LambdaP * Log((Ain ^ 4) / Echo)
                ErOth2 = 1 + ((Aout / (2 * r)) ^ 2) + LambdaP * (A ^ 2)
                ErOth3 = (Aout / (2 * r) - LambdaP * 2 * Aout * (r ^ 3) / Echo) ^ 2
                EFMsq = 1 / (EFMdp + EFMda + ErOth1 - (ErOth3 / ErOth2))
                uvalue = 4 * PI * Lpur * EFMsq

        End Select

        Return uvalue
    End Function

    ''' <summary>
    ''' Returns (d*V)/(P*a*8.314*(TPE + 273)). The result is the divisor of elapsed time in the Exp
    ''' terms of purIsolationHeatConductivity.
    ''' </summary>
    Private Shared Function tc(ByVal d As Double, ByVal V As Double, ByVal P As Double, ByVal TPE As Double, ByVal a As Double) As Double
        Return (d * V) / (P * a * 8.314 * (TPE + 273))
    End Function

    ''' <summary>
    ''' Models the insulation conductivity after the given number of years from four gas partial
    ''' pressures, each moving exponentially with its own tc value. The last argument is passed
    ''' ByRef and carries the year-0 offset from the first call to the second.
    ''' </summary>
    Private Shared Function purIsolationHeatConductivity(ByVal year As Double, ByVal tcSyre As Double, ByVal tcKväve As Double, ByVal tcKoldioxid As Double, ByVal tcPentan As Double, ByVal pTotal As Double, ByVal pentanAmount As Double, ByVal lpurStartValue As Double, ByRef pipeHeatRadiationConductivity As Double) As Double
        Dim PO2 As Double
        Dim PN2 As Double
        Dim PCO2 As Double
        Dim PCH As Double
        Dim PT As Double
        Dim Lpur As Double

        ' year * 31536000 equals year * 365*24*3600. PO2 and PN2 are 0 in year 0 and approach 22
        ' and 78. PCO2 and PCH start as pTotal split by the pentanAmount percentage and decay
        ' toward 0.
        PO2 = 22 * (1 - (Exp(-(year * 31536000) / tcSyre)))
        PN2 = 78 * (1 - (Exp(-(year * 31536000) / tcKväve)))
        PCO2 = (pTotal - ((pentanAmount / 100) * pTotal)) * (Exp(-(year * 31536000) / tcKoldioxid))
        PCH = ((pentanAmount / 100) * pTotal) * (Exp(-(year * 31536000) / tcPentan))
        PT = PO2 + PN2 + PCO2 + PCH     'PT värden för respektive tid

        ' Averages a share-weighted arithmetic mean and a share-weighted harmonic mean of 0.0278,
        ' 0.018 and 0.0145, where each weight is that group's share of PT. Example: in year 0 with
        ' pentanAmount 0, only PCO2 remains, so both means are 0.018 and Lpur is 0.018. A pTotal
        ' of 0 makes PT zero in year 0, and Lpur becomes NaN.
        Lpur = 0.5 * (0.0278 * ((PO2 + PN2) / PT) + 0.018 * PCO2 / PT + 0.0145 * PCH / PT + 1 / ((((PO2 + PN2) / PT * 1 / 0.0278) + (PCO2 / PT * 1 / 0.018) + (PCH / PT * 1 / 0.0145))))

        ' Only a year of exactly 0 writes the offset, so the value returned for year 0 equals
        ' lpurStartValue up to rounding. Other years return the mixture value plus the offset left
        ' by the earlier call.
        If year = 0 Then pipeHeatRadiationConductivity = lpurStartValue - Lpur        '(Lpur0 passas med avsikt hit då den skriver över värdet vid "deklaration")

        Return Lpur + pipeHeatRadiationConductivity
    End Function

#Region "Investment"
#Region "Old investment methods"
    ''' <summary>
    ''' Prices a configuration from catalogue equations chosen by pipe type, by the first character
    ''' of category (A to D) and, for single pipes, by the Serie text. Any combination not listed
    ''' returns 0, for example category E, an empty category or SingleFlex with Serie 3.
    ''' </summary>
    Private Shared Function CalculateInvestment(ByVal input As ValueCollection, ByVal category As String) As Double
        Dim investment As Double = 0
        Dim meterPrice As Double = 0

        Select Case input.PipeType
            Case ValueCollection.PipeTypes.Single
                Dim sp As SinglePipeType = input.SinglePipe
                ' Single-pipe equations are linear in this diameter. For example, category A,
                ' Serie 1 with DE 100 gives (20.486*100 + 2572)*1000 = 4,620,600.
                Dim diameter As Double = sp.DE
                Select Case Left(category, 1)
                    'Diameter in millimeter är DE värdet
                    Case "A"
                        ' Serie is compared with the texts Serie 1 to Serie 4; any other text
                        ' leaves investment at 0.
                        Select Case input.SinglePipe.Serie
                            'Ekvation fast
                            Case "Serie 1"
                                investment = ((20.486 * diameter + 2572)) * 1000
                            Case "Serie 2"
                                investment = ((21.972 * diameter + 2736)) * 1000

                            Case "Serie 3"
                                investment = ((23.288 * diameter + 3198)) * 1000

                            Case "Serie 4"
                                investment = ((25.399 * diameter + 3481)) * 1000
                        End Select

                    Case "B"
                        Select Case input.SinglePipe.Serie
                            'Ekvation fast
                            Case "Serie 1"
                                investment = ((17.595 * diameter + 1889.3)) * 1000
                            Case "Serie 2"
                                investment = ((18.269 * diameter + 2186)) * 1000

                            Case "Serie 3"
                                investment = ((19.494 * diameter + 2415.2)) * 1000

                            Case "Serie 4"
                                investment = ((20.717 * diameter + 2690.6)) * 1000
                        End Select
                    Case "C"
                        Select Case input.SinglePipe.Serie
                            'Ekvation fast
                            Case "Serie 1"
                                investment = ((14.443 * diameter + 1268)) * 1000
                            Case "Serie 2"
                                investment = ((14.731 * diameter + 1481)) * 1000

                            Case "Serie 3"
                                investment = ((15.269 * diameter + 1674)) * 1000

                            Case "Serie 4"
                                investment = ((15.637 * diameter + 1907)) * 1000
                        End Select

                    Case "D"
                        Select Case input.SinglePipe.Serie
                            'Ekvation fast
                            Case "Serie 1"
                                investment = ((12.145 * diameter + 535)) * 1000
                            Case "Serie 2"
                                investment = ((12.872 * diameter + 648)) * 1000

                            Case "Serie 3"
                                investment = ((14.835 * diameter + 688)) * 1000

                            Case "Serie 4"
                                investment = ((16.562 * diameter + 773)) * 1000
                        End Select

                End Select

                'Frigör minne
                sp = Nothing

            ' Double pipes use a per-meter price that is linear in DY, multiplied by 1000 and
            ' 1.46. For example, category A with DY 200 gives (930 + 5.9*200)*1000*1.46 =
            ' 3,080,600. Category D has no fixed term.
            Case ValueCollection.PipeTypes.Double
                Dim dp As DoublePipeType = input.DoublePipe
                Select Case Left(category, 1)
                    'Diameter in millimeter är DY värdet
                    Case "A"
                        'Ekvation fast
                        meterPrice = 930 + 5.9 * dp.DY
                        investment = meterPrice * 1000 * 1.46

                    Case "B"
                        'Ekvation fast
                        meterPrice = 808 + 4.23 * dp.DY
                        investment = meterPrice * 1000 * 1.46

                    Case "C"
                        'Ekvation fast
                        meterPrice = 580 + 3.71 * dp.DY
                        investment = meterPrice * 1000 * 1.46

                    Case "D"
                        'Ekvation fast
                        meterPrice = 2.1 * dp.DY
                        investment = meterPrice * 1000 * 1.46

                End Select
                'Frigör minne
                dp = Nothing

            Case ValueCollection.PipeTypes.SingleFlex
                Dim sfp As SingleFlexPipeType = input.SingleFlexPipe
                Dim diameter As Double = sfp.DE
                Select Case Left(category, 1)
                    'Diameter in millimeter är DE värdet
                    Case "A"
                        ' SingleFlex reuses the single-pipe Serie 1 and Serie 2 equations; Serie 3
                        ' and 4 are not priced and give 0.
                        Select Case input.SingleFlexPipe.Serie
                            'Ekvation fast
                            Case "Serie 1"
                                investment = ((20.486 * diameter + 2572)) * 1000
                            Case "Serie 2"
                                investment = ((21.972 * diameter + 2736)) * 1000
                        End Select

                    Case "B"
                        Select Case input.SingleFlexPipe.Serie
                            'Ekvation fast
                            Case "Serie 1"
                                investment = ((17.595 * diameter + 1889.3)) * 1000
                            Case "Serie 2"
                                investment = ((18.269 * diameter + 2186)) * 1000
                        End Select
                    Case "C"
                        Select Case input.SingleFlexPipe.Serie
                            'Ekvation fast
                            Case "Serie 1"
                                investment = ((14.443 * diameter + 1268)) * 1000
                            Case "Serie 2"
                                investment = ((14.731 * diameter + 1481)) * 1000
                        End Select

                    Case "D"
                        Select Case input.SingleFlexPipe.Serie
                            'Ekvation fast
                            Case "Serie 1"
                                investment = ((12.145 * diameter + 535)) * 1000
                            Case "Serie 2"
                                investment = ((12.872 * diameter + 648)) * 1000
                        End Select

                End Select

                'Frigör minne
                sfp = Nothing

            ' Same equations as the Double case, using DY from DoubleFlexPipe.
            Case ValueCollection.PipeTypes.DoubleFlex
                Dim dfp As DoubleFlexPipeType = input.DoubleFlexPipe
                Select Case Left(category, 1)
                    'Diameter in millimeter är DY värdet
                    Case "A"
                        'Ekvation fast
                        meterPrice = 930 + 5.9 * dfp.DY
                        investment = meterPrice * 1000 * 1.46

                    Case "B"
                        'Ekvation fast
                        meterPrice = 808 + 4.23 * dfp.DY
                        investment = meterPrice * 1000 * 1.46

                    Case "C"
                        'Ekvation fast
                        meterPrice = 580 + 3.71 * dfp.DY
                        investment = meterPrice * 1000 * 1.46

                    Case "D"
                        'Ekvation fast
                        meterPrice = 2.1 * dfp.DY
                        investment = meterPrice * 1000 * 1.46

                End Select
                'Frigör minne
                dfp = Nothing
        End Select

        ' Zero when no case matched, so CalculateSavings then treats that side as costing nothing.
        Return investment
    End Function
#End Region

#End Region

#End Region
End Class
