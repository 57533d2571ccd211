' Holds a ValueCollection for an input form and keeps it in step with a pipe dimension table
' parsed from an embedded XML resource. The view calls paired IsValid and Set methods. Each
' IsValid check only reports a problem through ClientMessage and returns False, and the matching
' Set stores the value without checking, so the caller must check first. Choosing a DN and series
' looks up that row in the XML, derives DE, DY, C and D, then raises PipeValuesUpdated. Some
' checks read fields stored earlier (DE, DY, Tin), so those must be set before the dependent value
' is validated.
Option Strict On
Option Explicit On

Imports System.Xml.Linq

Friend Class UCInputFormPresenter

#Region "Events"

    ''' <summary>
    ''' Raised after a DN and series choice has rewritten one pipe's derived figures, passing the
    ''' whole collection rather than only the pipe that changed.
    ''' </summary>
    Friend Event PipeValuesUpdated(ByVal value As ValueCollection)
    ''' <summary>
    ''' Raised by SetValues and SetManufacturingModel, each time after their updates are already in
    ''' place.
    ''' </summary>
    Friend Event ValuesUpdated(ByVal value As ValueCollection)
    ''' <summary>
    ''' Raised only by the IsValid functions, each time just before they return False, with a
    ''' Swedish message and the Exclamation icon.
    ''' </summary>
    Friend Event ClientMessage(ByVal Message As String, ByVal Icon As Windows.Forms.MessageBoxIcon)

#End Region

#Region "DeclarationsVariables"

    ''' <summary>
    ''' The one state object that every Set method writes into; the constructor creates it and
    ''' SetValues replaces it.
    ''' </summary>
    Private m_Values As ValueCollection

    ''' <summary>
    ''' Parsed once in the constructor; every DN lookup and DN list below is a LINQ query over it.
    ''' </summary>
    Private m_Database As XDocument

#End Region

#Region "Properties"

    Friend ReadOnly Property Values() As ValueCollection
        Get
            Return m_Values
        End Get
    End Property

#End Region

#Region "PublicMethods"

    ''' <summary>
    ''' Replaces the held values, then reruns the DN lookup for the chosen pipe type, so that pipe's
    ''' DE, DY, C and D are rebuilt from the table and any such values in the incoming collection
    ''' are overwritten. Handlers see PipeValuesUpdated from the lookup first, then ValuesUpdated.
    ''' </summary>
    Friend Sub SetValues(ByVal Values As ValueCollection)

        m_Values = Values

        ' Only Single and Double are recalculated here; any other PipeType value goes straight to
        ' the event with its pipe figures unchanged.
        Select Case Values.PipeType
            Case ValueCollection.PipeTypes.Single

                SetSinglePipeDN(Values.SinglePipe.DN, Values.SinglePipe.Serie)

            Case ValueCollection.PipeTypes.Double

                SetDoublePipeDN(Values.DoublePipe.DN, Values.DoublePipe.Serie)

        End Select

        RaiseEvent ValuesUpdated(m_Values)

    End Sub

    ''' <summary>
    ''' This and the plain text setters that follow store the string as given, with no check and no
    ''' event.
    ''' </summary>
    Friend Sub SetCustomer(ByVal value As String)

        m_Values.CustomerName = value

    End Sub

    Friend Sub SetProjectName(ByVal value As String)

        m_Values.ProjectName = value

    End Sub

    Friend Sub SetDrawingNo(ByVal value As String)

        m_Values.DrawingNo = value

    End Sub

    Friend Sub SetArea(ByVal value As String)

        m_Values.Area = value

    End Sub

    Friend Sub SetCreationDate(ByVal value As String)

        m_Values.CreationDate = value

    End Sub

    Friend Sub SetFromPos(ByVal value As String)

        m_Values.FromPos = value

    End Sub

    Friend Sub SetFromStreet(ByVal value As String)

        m_Values.FromStreet = value

    End Sub

    Friend Sub SetToPos(ByVal value As String)

        m_Values.ToPos = value

    End Sub

    Friend Sub SetToStreet(ByVal value As String)

        m_Values.ToStreet = value

    End Sub

    ''' <summary>
    ''' Changes only the stored type; no pipe figures are recomputed until a DN is set or SetValues
    ''' is called.
    ''' </summary>
    Friend Sub SetPipeType(ByVal type As ValueCollection.PipeTypes)

        m_Values.PipeType = type

    End Sub

    ''' <summary>
    ''' Finds the SinglePipe row whose DN text equals DN.ToString, so 100 matches "100" but not
    ''' "0100". Single throws if no row or more than one row matches, and a row missing a child
    ''' element read below fails at .Value.
    ''' </summary>
    Friend Sub SetSinglePipeDN(ByVal DN As Integer, ByVal serie As String)

        Dim dimension As XElement = (From n In m_Database.Descendants("SinglePipe").Descendants("Dimension")
                                    Where n.Element("DN").Value = DN.ToString).Single

        m_Values.SinglePipe.Serie = serie
        m_Values.SinglePipe.DN = DN
        ' The stored "mm" figure is divided by 10, so the table's tenths of a millimetre, 603, become 60.3 mm.
        m_Values.SinglePipe.DE = CDbl(dimension.Element("mm").Value) / 10

        ' A serie text other than the four listed keeps the DY already stored, and C and D below
        ' are then derived from that old DY.
        Select Case serie
            Case "Serie 1"
                ' CDbl converts strings with the current culture, so the table's numbers must use
                ' the decimal separator that culture expects.
                m_Values.SinglePipe.DY = CDbl(dimension.Element("Serie1DY").Value)

            Case "Serie 2"
                m_Values.SinglePipe.DY = CDbl(dimension.Element("Serie2DY").Value)

            Case "Serie 3"
                m_Values.SinglePipe.DY = CDbl(dimension.Element("Serie3DY").Value)

            Case "Serie 4"
                m_Values.SinglePipe.DY = CDbl(dimension.Element("Serie4DY").Value)
        End Select

        ' C and D follow from the DY just set; for example, a row whose chosen series gives DY 250
        ' yields C 0.25 and D 3.6.
        m_Values.SinglePipe.C = GetSinglePipeC(m_Values.SinglePipe.DY)
        m_Values.SinglePipe.D = GetSinglePipeD(m_Values.SinglePipe.DY)

        ' Raised only after DE, DY, C and D are all written, so handlers read a consistent set.
        RaiseEvent PipeValuesUpdated(m_Values)

    End Sub

    ''' <summary>
    ''' Same lookup as SetSinglePipeDN but against SingleFlexPipe rows, reading the outer diameter
    ''' from a DE element rather than mm and offering only two series.
    ''' </summary>
    Friend Sub SetSingleFlexPipeDN(ByVal DN As Integer, ByVal serie As String)

        Dim dimension As XElement = (From n In m_Database.Descendants("SingleFlexPipe").Descendants("Dimension")
                                    Where n.Element("DN").Value = DN.ToString).Single

        m_Values.SingleFlexPipe.Serie = serie
        m_Values.SingleFlexPipe.DN = DN
        m_Values.SingleFlexPipe.DE = CDbl(dimension.Element("DE").Value) / 10

        Select Case serie
            Case "Serie 1"
                m_Values.SingleFlexPipe.DY = CDbl(dimension.Element("Serie1DY").Value)

            Case "Serie 2"
                m_Values.SingleFlexPipe.DY = CDbl(dimension.Element("Serie2DY").Value)

        End Select

        ' Example: DY 90 gives C 0.2 (90 is at most 180) and D 2.5.
        m_Values.SingleFlexPipe.C = GetSingleFlexPipeC(m_Values.SingleFlexPipe.DY)
        m_Values.SingleFlexPipe.D = GetSingleFlexPipeD(m_Values.SingleFlexPipe.DY)

        RaiseEvent PipeValuesUpdated(m_Values)

    End Sub

    ''' <summary>
    ''' Maps DY to D by exact match, except the first range, where 75 through 180 inclusive all give
    ''' 3.0. A DY such as 190 or 1400 matches no case, and the function then ends without Return,
    ''' giving the Double default 0.
    ''' </summary>
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Maintainability", "CA1502:AvoidExcessiveComplexity")> _
    Private Function GetSinglePipeD(ByVal DY As Double) As Double

        Select Case DY
            Case 75.0 To 180.0
                Return 3.0
            Case 200.0
                Return 3.2
            Case 225.0
                Return 3.4
            Case 250.0
                Return 3.6
            Case 280.0
                Return 3.9
            Case 315.0
                Return 4.1
            Case 355.0
                Return 4.5
            Case 400.0
                Return 4.8
            Case 450.0
                Return 5.2
            Case 500.0
                Return 5.6
            Case 560.0
                Return 6.0
            Case 630.0
                Return 6.6
            Case 710.0
                Return 7.2
            Case 800.0
                Return 7.9
            Case 900.0
                Return 8.7
            Case 1000.0
                Return 9.4
            Case 1100.0
                Return 10.2
            Case 1200.0
                Return 11.0
            Case 1300.0
                Return 11.8
        End Select

    End Function

    ''' <summary>
    ''' Only DY 77 and 90 have a value; any other DY returns the default 0.
    ''' </summary>
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Maintainability", "CA1502:AvoidExcessiveComplexity")> _
    Private Function GetSingleFlexPipeD(ByVal DY As Double) As Double

        Select Case DY
            Case 77.0
                Return 2.2
            Case 90.0
                Return 2.5
        End Select

    End Function

    ''' <summary>
    ''' Three bands: up to 180 gives 0.2, 200 to 560 inclusive gives 0.25, and 630 and up gives 0.4.
    ''' A DY in a gap, such as 190 or 600, returns the default 0.
    ''' </summary>
    Private Function GetSinglePipeC(ByVal DY As Double) As Double

        Select Case DY
            Case Is <= 180.0
                Return 0.2
            Case 200.0 To 560.0
                Return 0.25
            Case Is >= 630.0
                Return 0.4
        End Select

    End Function

    ''' <summary>
    ''' Uses the same bands and gaps as GetSinglePipeC.
    ''' </summary>
    Private Function GetSingleFlexPipeC(ByVal DY As Double) As Double

        Select Case DY
            Case Is <= 180.0
                Return 0.2
            Case 200.0 To 560.0
                Return 0.25
            Case Is >= 630.0
                Return 0.4
        End Select

    End Function

    ''' <summary>
    ''' Compares with the DE stored by the last DN lookup and rejects only a strictly smaller DY;
    ''' for DE 60.3, a DY of 60.3 passes and 60 is rejected.
    ''' </summary>
    Friend Function IsValidSinglePipeDY(ByVal value As Double) As Boolean

        If value < m_Values.SinglePipe.DE Then
            RaiseEvent ClientMessage("'Dy' kan inte vara mindre än 'De'.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Function IsValidSingleFlexPipeDY(ByVal value As Double) As Boolean

        If value < m_Values.SingleFlexPipe.DE Then
            RaiseEvent ClientMessage("'Dy' kan inte vara mindre än 'De'.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Stores without checking, so call IsValidSinglePipeDY first; changing DY here does not
    ''' recompute C or D.
    ''' </summary>
    Friend Sub SetSinglePipeDY(ByVal value As Double)

        m_Values.SinglePipe.DY = value

    End Sub

    Friend Sub SetSingleFlexPipeDY(ByVal value As Double)

        m_Values.SingleFlexPipe.DY = value

    End Sub

    ''' <summary>
    ''' Both ends are inclusive: 2 and 15 pass, while 1.9 and 15.1 fail.
    ''' </summary>
    Friend Function IsValidSinglePipeD(ByVal value As Double) As Boolean

        If value < 2 Or value > 15 Then
            RaiseEvent ClientMessage("Avståndet s måste vara mellan 2 och 15.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Function IsValidSingleFlexPipeD(ByVal value As Double) As Boolean

        If value < 2 Or value > 15 Then
            RaiseEvent ClientMessage("Avståndet s måste vara mellan 2 och 15.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Sub SetSinglePipeD(ByVal value As Double)

        m_Values.SinglePipe.D = value

    End Sub

    Friend Sub SetSingleFlexPipeD(ByVal value As Double)

        m_Values.SingleFlexPipe.D = value

    End Sub

    ''' <summary>
    ''' Accepts any value from 0.3 to 4.0 inclusive.
    ''' </summary>
    Friend Function IsValidSinglePipeH(ByVal value As Double) As Boolean

        If value < 0.3 Or value > 4.0 Then
            RaiseEvent ClientMessage("Avståndet h måste vara mellan 0,3 - 3,0.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Function IsValidSingleFlexPipeH(ByVal value As Double) As Boolean

        If value < 0.3 Or value > 4.0 Then
            RaiseEvent ClientMessage("Avståndet h måste vara mellan 0,3 - 3,0.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Sub SetSinglePipeH(ByVal value As Double)

        m_Values.SinglePipe.H = value

    End Sub

    Friend Sub SetSingleFlexPipeH(ByVal value As Double)

        m_Values.SingleFlexPipe.H = value

    End Sub

    ''' <summary>
    ''' Accepts 0.5 to 3.0 inclusive.
    ''' </summary>
    Friend Function IsValidSinglePipeLmark(ByVal value As Double) As Boolean

        If value < 0.5 Or value > 3.0 Then
            RaiseEvent ClientMessage("Lmark måste vara mellan 0,5 - 3,0.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Function IsValidSingleFlexPipeLmark(ByVal value As Double) As Boolean

        If value < 0.5 Or value > 3.0 Then
            RaiseEvent ClientMessage("Lmark måste vara mellan 0,5 - 3,0.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Sub SetSinglePipeLmark(ByVal value As Double)

        m_Values.SinglePipe.Lmark = value

    End Sub

    Friend Sub SetSingleFlexPipeLmark(ByVal value As Double)

        m_Values.SingleFlexPipe.Lmark = value

    End Sub

    ''' <summary>
    ''' Accepts 0.1 to 1.0 inclusive; unlike the double-pipe C check, this range does not depend on
    ''' DY or DE.
    ''' </summary>
    Friend Function IsValidSinglePipeC(ByVal value As Double) As Boolean

        If value < 0.1 Or value > 1.0 Then
            RaiseEvent ClientMessage("Avståndet c måste vara mellan 0,1 - 1,0.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Function IsValidSingleFlexPipeC(ByVal value As Double) As Boolean

        If value < 0.1 Or value > 1.0 Then
            RaiseEvent ClientMessage("Avståndet c måste vara mellan 0,1 - 1,0.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Sub SetSinglePipeC(ByVal value As Double)

        m_Values.SinglePipe.C = value

    End Sub

    Friend Sub SetSingleFlexPipeC(ByVal value As Double)

        m_Values.SingleFlexPipe.C = value

    End Sub

#End Region

#Region "DoublePipeDE"

    ''' <summary>
    ''' Like the single-pipe lookup, except that C comes from the row's own C element divided by
    ''' 1000 rather than from DY bands; for example, a C entry of 150 becomes 0.15.
    ''' </summary>
    Friend Sub SetDoublePipeDN(ByVal DN As Integer, ByVal serie As String)

        Dim dimension As XElement = (From n In m_Database.Descendants("DoublePipe").Descendants("Dimension")
                                      Where n.Element("DN").Value = DN.ToString).Single

        m_Values.DoublePipe.DN = DN
        ' The database DE is divided by 10 here as well, so 603 becomes 60.3.
        m_Values.DoublePipe.DE = CDbl(dimension.Element("DE").Value) / 10
        m_Values.DoublePipe.Serie = serie

        ' A serie outside the three listed keeps the previous DY, and D below is derived from it.
        Select Case serie
            Case "Serie 1"
                m_Values.DoublePipe.DY = CDbl(dimension.Element("Serie1DY").Value)
            Case "Serie 2"
                m_Values.DoublePipe.DY = CDbl(dimension.Element("Serie2DY").Value)
            Case "Serie 3"
                m_Values.DoublePipe.DY = CDbl(dimension.Element("Serie3DY").Value)
        End Select

        m_Values.DoublePipe.C = CDbl(dimension.Element("C").Value) / 1000
        ' Unlike C, D still depends on DY and is recomputed from the table in GetDoublePipeD.
        m_Values.DoublePipe.D = GetDoublePipeD(m_Values.DoublePipe.DY)

        RaiseEvent PipeValuesUpdated(m_Values)

    End Sub

    ''' <summary>
    ''' Flex variant with two series; C comes from GetDoubleFlexPipeC and D from DY.
    ''' </summary>
    Friend Sub SetDoubleFlexPipeDN(ByVal DN As Integer, ByVal serie As String)

        Dim dimension As XElement = (From n In m_Database.Descendants("DoubleFlexPipe").Descendants("Dimension")
                                      Where n.Element("DN").Value = DN.ToString).Single

        m_Values.DoubleFlexPipe.DN = DN
        m_Values.DoubleFlexPipe.DE = CDbl(dimension.Element("DE").Value) / 10
        m_Values.DoubleFlexPipe.Serie = serie

        Select Case serie
            Case "Serie 1"
                m_Values.DoubleFlexPipe.DY = CDbl(dimension.Element("Serie1DY").Value)
            Case "Serie 2"
                m_Values.DoubleFlexPipe.DY = CDbl(dimension.Element("Serie2DY").Value)
        End Select

        m_Values.DoubleFlexPipe.C = GetDoubleFlexPipeC(m_Values.DoubleFlexPipe.DY)
        m_Values.DoubleFlexPipe.D = GetDoubleFlexPipeD(m_Values.DoubleFlexPipe.DY)

        RaiseEvent PipeValuesUpdated(m_Values)

    End Sub

    ''' <summary>
    ''' Returns 0.012 for every DY.
    ''' </summary>
    Private Function GetDoubleFlexPipeC(ByVal DY As Double) As Double

        Return 0.012

    End Function

    ''' <summary>
    ''' DY 90 and 110 both give 2.5; any other DY returns 0.
    ''' </summary>
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Maintainability", "CA1502:AvoidExcessiveComplexity")> _
    Private Function GetDoubleFlexPipeD(ByVal DY As Double) As Double

        Select Case DY
            Case 90
                Return 2.5
            Case 110
                Return 2.5
        End Select

    End Function

    ''' <summary>
    ''' Integer case labels are compared with the Double DY after widening, so 200.0 matches Case
    ''' 200, while 200.5 or 1300 matches nothing and returns 0.
    ''' </summary>
    <Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Maintainability", "CA1502:AvoidExcessiveComplexity")> _
    Private Function GetDoublePipeD(ByVal DY As Double) As Double

        Select Case DY
            Case 75 To 180
                Return 3.0
            Case 200
                Return 3.2
            Case 225
                Return 3.4
            Case 250
                Return 3.6
            Case 280
                Return 3.9
            Case 315
                Return 4.1
            Case 355
                Return 4.5
            Case 400
                Return 4.8
            Case 450
                Return 5.2
            Case 500
                Return 5.6
            Case 560
                Return 6.0
            Case 630
                Return 6.6
            Case 710
                Return 7.2
            Case 800
                Return 7.9
            Case 900
                Return 8.7
            Case 1000
                Return 9.4
            Case 1100
                Return 10.2
            Case 1200
                Return 11.0
        End Select

    End Function

#End Region

#Region "DoublePipeDY"

    ''' <summary>
    ''' Same DE rule as the single pipe, checked against DoublePipe.DE.
    ''' </summary>
    Friend Function IsValidDoublePipeDY(ByVal value As Double) As Boolean

        If value < m_Values.DoublePipe.DE Then
            RaiseEvent ClientMessage("'Dy' kan inte vara mindre än 'De'.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Function IsValidDoubleFlexPipeDY(ByVal value As Double) As Boolean

        If value < m_Values.DoubleFlexPipe.DE Then
            RaiseEvent ClientMessage("'Dy' kan inte vara mindre än 'De'.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Sub SetDoublePipeDY(ByVal value As Double)

        m_Values.DoublePipe.DY = value

    End Sub

    Friend Sub SetDoubleFlexPipeDY(ByVal value As Double)

        m_Values.DoubleFlexPipe.DY = value

    End Sub

#End Region

#Region "DoublePipeD"

    ''' <summary>
    ''' Inclusive 2 to 15, the same range as the single-pipe check.
    ''' </summary>
    Friend Function IsValidDoublePipeD(ByVal value As Double) As Boolean

        If value < 2 Or value > 15 Then
            RaiseEvent ClientMessage("Avståndet s måste vara mellan 2 och 15.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Function IsValidDoubleFlexPipeD(ByVal value As Double) As Boolean

        If value < 2 Or value > 15 Then
            RaiseEvent ClientMessage("Avståndet s måste vara mellan 2 och 15.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Sub SetDoublePipeD(ByVal value As Double)

        m_Values.DoublePipe.D = value

    End Sub

    Friend Sub SetDoubleFlexPipeD(ByVal value As Double)

        m_Values.DoubleFlexPipe.D = value

    End Sub

#End Region

#Region "DoublePipeH"

    ''' <summary>
    ''' Here the upper bound is 3.0 inclusive, while IsValidSinglePipeH allows up to 4.0.
    ''' </summary>
    Friend Function IsValidDoublePipeH(ByVal value As Double) As Boolean

        If value < 0.3 Or value > 3.0 Then
            RaiseEvent ClientMessage("Avståndet h måste vara mellan 0,3 - 3,0.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Function IsValidDoubleFlexPipeH(ByVal value As Double) As Boolean

        If value < 0.3 Or value > 3.0 Then
            RaiseEvent ClientMessage("Avståndet h måste vara mellan 0,3 - 3,0.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Sub SetDoublePipeH(ByVal value As Double)

        m_Values.DoublePipe.H = value

    End Sub

    Friend Sub SetDoubleFlexPipeH(ByVal value As Double)

        m_Values.DoubleFlexPipe.H = value

    End Sub

#End Region

#Region "DoublePipeLmark"

    Friend Function IsValidDoublePipeLmark(ByVal value As Double) As Boolean

        If value < 0.5 Or value > 3.0 Then
            RaiseEvent ClientMessage("Lmark måste vara mellan 0,5 - 3,0.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Function IsValidDoubleFlexPipeLmark(ByVal value As Double) As Boolean

        If value < 0.5 Or value > 3.0 Then
            RaiseEvent ClientMessage("Lmark måste vara mellan 0,5 - 3,0.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Sub SetDoublePipeLmark(ByVal value As Double)

        m_Values.DoublePipe.Lmark = value

    End Sub

    Friend Sub SetDoubleFlexPipeLmark(ByVal value As Double)

        m_Values.DoubleFlexPipe.Lmark = value

    End Sub

#End Region

#Region "DoublePipeC"

    ''' <summary>
    ''' Rejects a C larger than the space left by the two DE widths, and a value equal to that space
    ''' passes. Because DY and DE are read from the stored values, set DN or DY before validating C,
    ''' or the check uses older figures.
    ''' </summary>
    Friend Function IsValidDoublePipeC(ByVal value As Double) As Boolean

        ' Uses the DY and DE already stored. For DY 200 and DE 60.3: 0.2 - 2 * 0.0603 = 0.0794.
        Dim fitSpace As Double = m_Values.DoublePipe.DY / 1000 - 2 * m_Values.DoublePipe.DE / 1000

        If value > fitSpace Then
            ' The limit is rounded to two decimals for display, so 0.0794 is shown as 0.08 while
            ' the check uses the unrounded value.
            RaiseEvent ClientMessage("Avståndet c är för stort för att få plats i röret." & vbNewLine & _
                        "Välj ett värde minde än " & fitSpace.ToString("0.00") & ".", _
                        System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Same rule for the flex pipe; for example, DY 110 and DE 42.2 give 0.110 − 0.0844 = 0.0256,
    ''' which is shown as 0.03.
    ''' </summary>
    Friend Function IsValidDoubleFlexPipeC(ByVal value As Double) As Boolean

        Dim fitSpace As Double = m_Values.DoubleFlexPipe.DY / 1000 - 2 * m_Values.DoubleFlexPipe.DE / 1000

        If value > fitSpace Then
            RaiseEvent ClientMessage("Avståndet c är för stort för att få plats i röret." & vbNewLine & _
                        "Välj ett värde minde än " & fitSpace.ToString("0.00") & ".", _
                        System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Stores without checking; a C set here lasts only until the next DN lookup, which overwrites
    ''' it.
    ''' </summary>
    Friend Sub SetDoublePipeC(ByVal value As Double)

        m_Values.DoublePipe.C = value

    End Sub

    Friend Sub SetDoubleFlexPipeC(ByVal value As Double)

        m_Values.DoubleFlexPipe.C = value

    End Sub

#End Region

#Region "ManufacturingModel"

    ''' <summary>
    ''' Both models set PentanAmount to 20, so a value chosen earlier with SetPentanQuantity is
    ''' reset; only PTotal differs, 150 for Standard and 80 otherwise. ValuesUpdated is raised after
    ''' the model is stored, so handlers read the new figures.
    ''' </summary>
    Friend Sub SetManufacturingModel(ByVal value As ValueCollection.ManufactorModels)

        If value = ValueCollection.ManufactorModels.Standard Then
            m_Values.PentanAmount = 20
            m_Values.PTotal = 150
        Else
            m_Values.PentanAmount = 20
            m_Values.PTotal = 80
        End If

        m_Values.ManufactorModel = value
        RaiseEvent ValuesUpdated(m_Values)

    End Sub

#End Region

#Region "My50"

    Friend Sub SetMy50(ByVal value As Double)

        m_Values.My50 = value

    End Sub

#End Region

#Region "PentanQuantity"

    ''' <summary>
    ''' Stores without a range check; the combo list from GetPentanAmountValues offers 0 to 50.
    ''' </summary>
    Friend Sub SetPentanQuantity(ByVal value As Double)

        m_Values.PentanAmount = value

    End Sub

#End Region

#Region "Tout"

    ''' <summary>
    ''' Compares with the Tin already stored, so Tin must be set first; equal values pass, so Tin 60
    ''' accepts a Tout of 60 and rejects 55.
    ''' </summary>
    Friend Function IsValidTout(ByVal value As Double) As Boolean

        If value < m_Values.Tin Then
            RaiseEvent ClientMessage("T fram måste vara större en T retur.", System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        Return True

    End Function

    Friend Sub SetTout(ByVal value As Double)

        m_Values.Tout = value

    End Sub

#End Region

#Region "Ttill"

    ''' <summary>
    ''' Setting Tin does not recheck the stored Tout against it.
    ''' </summary>
    Friend Sub SetTin(ByVal value As Double)

        m_Values.Tin = value

    End Sub

#End Region

#Region "Toutdoor"

    Friend Sub SetToutdoor(ByVal value As Double)

        m_Values.Toutdoor = value

    End Sub

#End Region

#Region "Lifespan"

    Friend Sub SetLifespan(ByVal value As Integer)

        m_Values.Lifespan = value

    End Sub

#End Region

#Region "Interest"

    Friend Sub SetInterest(ByVal value As Double)

        m_Values.Interest = value

    End Sub

#End Region

#Region "EnergyPriceDevelopment"

    Friend Sub SetEnergyPriceDevelopment(ByVal value As Double)

        m_Values.EnergyPriceDevelopment = value

    End Sub

#End Region

#Region "EnergyPrice"

    Friend Sub SetEnergyPrice(ByVal value As Double)

        m_Values.EnergyPrice = value

    End Sub

#End Region

#Region "SinglePipeDror"

    ''' <summary>
    ''' Returns each SinglePipe Dimension's DN text in document order, keeping duplicates; a
    ''' Dimension without a DN element yields Nothing, and .Value then throws.
    ''' </summary>
    Friend Function GetSinglePipeDNValues() As List(Of String)

        Dim n As IEnumerable(Of XElement) = _
            From dn In m_Database.Descendants("SinglePipe").Descendants("Dimension") _
            Select dn.Element("DN")

        Dim values As New List(Of String)

        For Each dn As XElement In n
            values.Add(dn.Value)
        Next

        Return values

    End Function

#End Region

#Region "DoublePipeDror"

    ''' <summary>
    ''' Same as GetSinglePipeDNValues, applied to DoublePipe rows.
    ''' </summary>
    Friend Function GetDoublePipeDNValues() As List(Of String)

        Dim n As IEnumerable(Of XElement) = _
            From dn In m_Database.Descendants("DoublePipe").Descendants("Dimension") _
            Select dn.Element("DN")

        Dim values As New List(Of String)

        For Each dn As XElement In n
            values.Add(dn.Value)
        Next

        Return values

    End Function

#End Region

#Region "SingleFlexPipeDror"

    ''' <summary>
    ''' Same as GetSinglePipeDNValues, applied to SingleFlexPipe rows.
    ''' </summary>
    Friend Function GetSingleFlexPipeDNValues() As List(Of String)

        Dim n As IEnumerable(Of XElement) = _
            From dn In m_Database.Descendants("SingleFlexPipe").Descendants("Dimension") _
            Select dn.Element("DN")

        Dim values As New List(Of String)

        For Each dn As XElement In n
            values.Add(dn.Value)
        Next

        Return values

    End Function

#End Region

#Region "DoubleFlexPipeDror"

    ''' <summary>
    ''' Same as GetSinglePipeDNValues, applied to DoubleFlexPipe rows.
    ''' </summary>
    Friend Function GetDoubleFlexPipeDNValues() As List(Of String)

        Dim n As IEnumerable(Of XElement) = _
            From dn In m_Database.Descendants("DoubleFlexPipe").Descendants("Dimension") _
            Select dn.Element("DN")

        Dim values As New List(Of String)

        For Each dn As XElement In n
            values.Add(dn.Value)
        Next

        Return values

    End Function

#End Region

#Region "ComboValues"

    ''' <summary>
    ''' i / 1000 is floating-point division, giving 31 values from 0.02 to 0.05 in steps of 0.001;
    ''' CStr uses the current culture, so the decimal separator may be a comma.
    ''' </summary>
    Friend Function GetMy50Values() As List(Of String)

        Dim values As New List(Of String)

        For i As Integer = 20 To 50
            values.Add(CStr(i / 1000))
        Next

        Return values

    End Function

    ''' <summary>
    ''' 51 entries, 0 through 50.
    ''' </summary>
    Friend Function GetPentanAmountValues() As List(Of String)

        Dim values As New List(Of String)

        For i As Integer = 0 To 50
            values.Add(CStr(i))
        Next

        Return values

    End Function

    ''' <summary>
    ''' 20 to 140 in steps of 5, giving 25 entries.
    ''' </summary>
    Friend Function GetToutValues() As List(Of String)

        Dim values As New List(Of String)

        For i As Integer = 20 To 140 Step 5
            values.Add(CStr(i))
        Next

        Return values

    End Function

    ''' <summary>
    ''' 10 to 100 in steps of 5, giving 19 entries.
    ''' </summary>
    Friend Function GetTinValues() As List(Of String)

        Dim values As New List(Of String)

        For i As Integer = 10 To 100 Step 5
            values.Add(CStr(i))
        Next

        Return values

    End Function

    ''' <summary>
    ''' -20 to 25 inclusive, giving 46 entries.
    ''' </summary>
    Friend Function GetToutdoorValues() As List(Of String)

        Dim values As New List(Of String)

        For i As Integer = -20 To 25
            values.Add(CStr(i))
        Next

        Return values

    End Function

    ''' <summary>
    ''' 10 to 100 in steps of 5, giving 19 entries.
    ''' </summary>
    Friend Function GetLifespanValues() As List(Of String)

        Dim values As New List(Of String)

        For i As Integer = 10 To 100 Step 5
            values.Add(CStr(i))
        Next

        Return values

    End Function

    ''' <summary>
    ''' Whole numbers 1 through 10.
    ''' </summary>
    Friend Function GetIntrestValues() As List(Of String)

        Dim values As New List(Of String)

        For i As Integer = 1 To 10
            values.Add(CStr(i))
        Next

        Return values

    End Function

    ''' <summary>
    ''' 0 through 10, giving 11 entries.
    ''' </summary>
    Friend Function GetEnergiprisUtvValues() As List(Of String)

        Dim values As New List(Of String)

        For i As Integer = 0 To 10
            values.Add(CStr(i))
        Next

        Return values

    End Function


#End Region

#Region "PrivateMethods"

    ''' <summary>
    ''' Creates an empty ValueCollection and parses the XML string resource; a malformed resource
    ''' makes XDocument.Parse throw here, before any lookup can run.
    ''' </summary>
    Public Sub New()

        m_Values = New ValueCollection

        m_Database = XDocument.Parse(My.Resources.Database)

    End Sub

#End Region

End Class
