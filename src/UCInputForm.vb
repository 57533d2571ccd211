' Connects an input form for pipe calculations to a presenter that owns the values: user edits go
' to the presenter's Set methods, and the form redraws its controls only in the handlers for the
' presenter's ValuesUpdated and PipeValuesUpdated events. The constructor binds the combo lists,
' then loads the default values, then sets the flag m_OnClickEventsEnabled to True. That flag is
' shared state: both redraw handlers set it to False while they write controls, so the change
' events this raises return early instead of sending half-written values back to the presenter.
' InputMode switches which fields are editable and whether the serie lists start with a blank
' entry.
Partial Class UCInputForm
    ''' <summary>The data presenter, holds the logic for the input form</summary>
    Private WithEvents m_Presenter As New UCInputFormPresenter

#Region " Properties "
    ''' <summary>Enum for input modes (editable grid or tabbar)</summary>
    Friend Property InputMode() As InputModes
        Get
            Return Me.m_InputMode
        End Get
        Set(ByVal Value As InputModes)
            ' Normal removes the first serie entry and Advanced inserts a blank one, so the four
            ' serie lists stay consistent only when the two modes alternate. Setting Normal twice
            ' removes a real entry, and setting it on an empty list makes RemoveAt throw.
            Me.m_InputMode = Value
            Select Case m_InputMode
                Case InputModes.Normal
                    ' Tabfields
                    Me.tbSinglePipeDY.ReadOnly = True
                    ' In Normal mode the DY boxes are display only, so DY changes only when
                    ' PipeValuesUpdated writes it.
                    Me.tbDoublePipeDY.ReadOnly = True
                    Me.tbSingleFlexPipeDY.ReadOnly = True
                    Me.tbDoubleFlexPipeDY.ReadOnly = True

                    ' Combos
                    Me.CBTout.DropDownStyle = ComboBoxStyle.DropDownList
                    ' DropDownList limits Tout and Tin to the bound entries; Advanced switches to
                    ' DropDown so any typed temperature is accepted.
                    Me.CBTin.DropDownStyle = ComboBoxStyle.DropDownList

                    Me.CBSingePipeSerie.Items.RemoveAt(0)
                    Me.CBDoublePipeSerie.Items.RemoveAt(0)
                    Me.CBSingleFlexPipeSerie.Items.RemoveAt(0)
                    Me.CBDoubleFlexPipeSerie.Items.RemoveAt(0)

                Case InputModes.Advanced
                    Me.tbSinglePipeDY.ReadOnly = False
                    Me.tbDoublePipeDY.ReadOnly = False
                    Me.tbSingleFlexPipeDY.ReadOnly = False
                    Me.tbDoubleFlexPipeDY.ReadOnly = False

                    Me.CBTout.DropDownStyle = ComboBoxStyle.DropDown
                    Me.CBTin.DropDownStyle = ComboBoxStyle.DropDown

                    ' A selected blank entry reaches the presenter as an empty serie string
                    ' through the DN and serie change handlers.
                    Me.CBSingePipeSerie.Items.Insert(0, "")
                    Me.CBDoublePipeSerie.Items.Insert(0, "")
                    Me.CBSingleFlexPipeSerie.Items.Insert(0, "")
                    Me.CBDoubleFlexPipeSerie.Items.Insert(0, "")
            End Select
        End Set
    End Property

    ''' <summary>Returns the values to the outside world</summary>
    Public ReadOnly Property Values() As ValueCollection
        Get
            ' Hands out whatever collection the presenter holds; the form keeps no values of its
            ' own.
            Return Me.m_Presenter.Values
        End Get
    End Property
#End Region

#Region " Construction / Destruction "
    ''' <summary>Sets the given values</summary>
    ''' <param name="Values">values</param>
    Friend Sub SetValues(ByVal Values As ValueCollection)
        ' This method writes no control itself; the screen changes only when the presenter raises
        ' ValuesUpdated or PipeValuesUpdated.
        m_Presenter.SetValues(Values)
    End Sub

    ''' <summary>Sets default values at startup</summary>
    Public Sub New()
        ' Call to InitializeComponent is required by the Windows Form Designer.
        InitializeComponent()
        ' The combos are bound before any values are loaded, so the Text assignments in
        ' m_Presenter_ValuesUpdated have lists to match against. The click flag is turned on only
        ' at the end, so change events raised by binding and by loading the defaults don't call
        ' the presenter's Set methods.
        FillCombos()
        Dim NewEmptyValues As ValueCollection = GetDefaultValueCollection()
        Me.m_Presenter.SetValues(NewEmptyValues)
        Me.m_OnClickEventsEnabled = True
    End Sub

    ''' <summary>Resets the input form to default values</summary>
    Friend Sub Reset()
        ' Only the values are reset; InputMode, the combo lists and the serie blank entries stay
        ' as they are.
        Dim NewEmptyValues As ValueCollection = GetDefaultValueCollection()
        Me.m_Presenter.SetValues(NewEmptyValues)
    End Sub

    ''' <summary>Returns default values of the form</summary>
    Private Shared Function GetDefaultValueCollection() As ValueCollection
        ' New dummy class to prefill the values with some defaults
        Dim NewEmptyValues As New ValueCollection
        ' Single maps to tab index 0 in m_Presenter_ValuesUpdated, so a new or reset form opens on
        ' the first tab.
        NewEmptyValues.PipeType = ValueCollection.PipeTypes.Single

        NewEmptyValues.FileName = ""
        'Double pipe details
        NewEmptyValues.DoublePipe.C = 0.019
        NewEmptyValues.DoublePipe.DN = 20
        NewEmptyValues.DoublePipe.Serie = "Serie 1"
        NewEmptyValues.DoublePipe.DE = 26.9
        NewEmptyValues.DoublePipe.DY = 140
        NewEmptyValues.DoublePipe.H = 0.6
        NewEmptyValues.DoublePipe.Lmark = 1.5
        NewEmptyValues.DoublePipe.D = 3

        ''Single Pipe
        NewEmptyValues.SinglePipe.C = 0.25
        NewEmptyValues.SinglePipe.DN = 15
        NewEmptyValues.SinglePipe.Serie = "Serie 2"
        NewEmptyValues.SinglePipe.DE = 168.3
        NewEmptyValues.SinglePipe.DY = 280
        NewEmptyValues.SinglePipe.H = 0.6
        NewEmptyValues.SinglePipe.Lmark = 1.5
        NewEmptyValues.SinglePipe.D = 3.9

        ''DoubbleFlex
        NewEmptyValues.DoubleFlexPipe.C = 0.012
        NewEmptyValues.DoubleFlexPipe.DN = 15
        NewEmptyValues.DoubleFlexPipe.Serie = "Serie 1"
        NewEmptyValues.DoubleFlexPipe.DE = 15
        NewEmptyValues.DoubleFlexPipe.DY = 90
        NewEmptyValues.DoubleFlexPipe.H = 0.6
        NewEmptyValues.DoubleFlexPipe.Lmark = 1.5
        NewEmptyValues.DoubleFlexPipe.D = 2.5

        ''SingleFLex
        NewEmptyValues.SingleFlexPipe.C = 0.2
        NewEmptyValues.SingleFlexPipe.DN = 15
        NewEmptyValues.SingleFlexPipe.Serie = "Serie 2"
        NewEmptyValues.SingleFlexPipe.DE = 15
        NewEmptyValues.SingleFlexPipe.DY = 90
        NewEmptyValues.SingleFlexPipe.H = 0.6
        NewEmptyValues.SingleFlexPipe.Lmark = 1.5
        NewEmptyValues.SingleFlexPipe.D = 2.5

        NewEmptyValues.CustomerName = ""
        ' Built from the clock each time the method runs, so every Reset produces a new project
        ' name; the date and time format follows the current culture.
        NewEmptyValues.ProjectName = "Beräkning: " & Now.ToShortDateString & " " & Now.ToShortTimeString
        NewEmptyValues.DrawingNo = ""
        NewEmptyValues.Area = ""
        ' CreationTime is set first because CreationDate is the long date followed by this same
        ' time string.
        NewEmptyValues.CreationTime = FormatDateTime(Now, DateFormat.ShortTime)
        NewEmptyValues.CreationDate = FormatDateTime(Now, DateFormat.LongDate) & " " & NewEmptyValues.CreationTime
        NewEmptyValues.FromPos = ""
        NewEmptyValues.FromStreet = ""
        NewEmptyValues.ToPos = ""
        NewEmptyValues.ToStreet = ""
        NewEmptyValues.ManufactorModel = ValueCollection.ManufactorModels.Standard
        NewEmptyValues.PTotal = 150
        NewEmptyValues.My50 = 0.029
        NewEmptyValues.PentanAmount = 20
        NewEmptyValues.Tout = 85
        NewEmptyValues.Tin = 45
        NewEmptyValues.Toutdoor = 5
        NewEmptyValues.Lifespan = 30
        NewEmptyValues.Interest = 5
        NewEmptyValues.EnergyPriceDevelopment = 3
        NewEmptyValues.EnergyPrice = 0.4

        ' Category gets a value here but is not shown in any control in this form.
        NewEmptyValues.Category = "A"
        Return NewEmptyValues
    End Function

    ''' <summary>Fills the comboboxes with the values</summary>
    Private Sub FillCombos()
        ' Each value written by m_Presenter_ValuesUpdated with ToString must match an entry in
        ' these lists, or fixed-list combos won't take it. Setting DataSource can raise
        ' SelectedIndexChanged; the click flag makes those handlers return early.
        ' CBManufacturingModel is not bound here.
        Me.CBSinglePipeDN.DataSource = Me.m_Presenter.GetSinglePipeDNValues()
        Me.ddDoublePipeDN.DataSource = Me.m_Presenter.GetDoublePipeDNValues()
        Me.ddSingleFlexPipeDN.DataSource = Me.m_Presenter.GetSingleFlexPipeDNValues()
        Me.ddDoubleFlexPipeDN.DataSource = Me.m_Presenter.GetDoubleFlexPipeDNValues()
        Me.CBMy50.DataSource = Me.m_Presenter.GetMy50Values()
        Me.CBPentanQuantity.DataSource = Me.m_Presenter.GetPentanAmountValues
        Me.CBTout.DataSource = Me.m_Presenter.GetToutValues
        Me.CBTin.DataSource = Me.m_Presenter.GetTinValues()
        Me.CBTOutdoor.DataSource = Me.m_Presenter.GetToutdoorValues()
        Me.CBLifeSpan.DataSource = Me.m_Presenter.GetLifespanValues()
        Me.CBIntrest.DataSource = Me.m_Presenter.GetIntrestValues()
        Me.CBEnergiprisUtv.DataSource = Me.m_Presenter.GetEnergiprisUtvValues()
    End Sub
#End Region

#Region " UCInputFormPresenter Events "
    ''' <summary>Bubbles the informational events</summary>
    Private Sub m_Presenter_ClientMessage(ByVal Message As String, ByVal Icon As MessageBoxIcon) Handles m_Presenter.ClientMessage
        ' Shows the presenter's message with an empty caption, an OK button and the icon the
        ' presenter chooses.
        MessageBox.Show(Message, "", MessageBoxButtons.OK, Icon, MessageBoxDefaultButton.Button1)
    End Sub

    ''' <summary>Sets the values of the pipes on the screen</summary>
    Private Sub m_Presenter_PipeValuesUpdated(ByVal Values As ValueCollection) Handles m_Presenter.PipeValuesUpdated
        ' Cleared while writing and set back to True at the end, so the flag ends up True after
        ' every redraw, including the one the constructor triggers.
        Me.m_OnClickEventsEnabled = False
        ' Only the values that follow from the DN and serie (DE, DY, D, C) are written here; H and
        ' Lmark come only from m_Presenter_ValuesUpdated. ToString uses the current culture's
        ' decimal separator, e.g. 26.9 may appear as "26,9".
        Me.tbSinglePipeDE.Text = Values.SinglePipe.DE.ToString
        Me.tbSinglePipeDY.Text = Values.SinglePipe.DY.ToString
        Me.tbSinglePipeD.Text = Values.SinglePipe.D.ToString
        Me.tbSinglePipeC.Text = Values.SinglePipe.C.ToString

        Me.tbDoublePipeDE.Text = Values.DoublePipe.DE.ToString
        Me.tbDoublePipeDY.Text = Values.DoublePipe.DY.ToString
        Me.tbDoublePipeD.Text = Values.DoublePipe.D.ToString
        Me.tbDoublePipeC.Text = Values.DoublePipe.C.ToString

        Me.tbSingleFlexPipeDE.Text = Values.SingleFlexPipe.DE.ToString
        Me.tbSingleFlexPipeDY.Text = Values.SingleFlexPipe.DY.ToString
        Me.tbSingleFlexPipeD.Text = Values.SingleFlexPipe.D.ToString
        Me.tbSingleFlexPipeC.Text = Values.SingleFlexPipe.C.ToString

        Me.tbDoubleFlexPipeDE.Text = Values.DoubleFlexPipe.DE.ToString
        Me.tbDoubleFlexPipeDY.Text = Values.DoubleFlexPipe.DY.ToString
        Me.tbDoubleFlexPipeD.Text = Values.DoubleFlexPipe.D.ToString
        Me.tbDoubleFlexPipeC.Text = Values.DoubleFlexPipe.C.ToString
        Me.m_OnClickEventsEnabled = True

    End Sub

    ''' <summary>Sets the values of the form to the controls on the screen</summary>
    Private Sub m_Presenter_ValuesUpdated(ByVal Values As ValueCollection) Handles m_Presenter.ValuesUpdated
        ' Writing combo Text and the tab index raises SelectedIndexChanged and Selecting. Without
        ' clearing the flag, each DN assignment would call the presenter's SetXxxDN with the old
        ' serie still in place.
        Me.m_OnClickEventsEnabled = False
        Me.tbCustomer.Text = Values.CustomerName
        Me.tbProjectName.Text = Values.ProjectName
        Me.tbDrawingNo.Text = Values.DrawingNo
        Me.tbArea.Text = Values.Area
        Me.tbCreationDate.Text = Values.CreationDate
        Me.tbFromPos.Text = Values.FromPos
        Me.tbFromStreet.Text = Values.FromStreet
        Me.tbToPos.Text = Values.ToPos
        Me.tbToStreet.Text = Values.ToStreet
        ' Maps the pipe type to tab index 0 to 3, the reverse of the mapping in
        ' tabPipeType_Selecting. Changing SelectedIndex raises Selecting, which still runs
        ' ValidateChildren but then returns early because the flag is cleared.
        Select Case Values.PipeType
            Case ValueCollection.PipeTypes.Single
                ' Sets the current tab page
                Me.tabPipeType.SelectedIndex = 0
            Case ValueCollection.PipeTypes.Double
                ' Sets the current tab page
                Me.tabPipeType.SelectedIndex = 1
            Case ValueCollection.PipeTypes.SingleFlex
                ' Sets the current tab page
                Me.tabPipeType.SelectedIndex = 2
            Case ValueCollection.PipeTypes.DoubleFlex
                ' Sets the current tab page
                Me.tabPipeType.SelectedIndex = 3
        End Select
        'Single Pipe
        Me.CBSinglePipeDN.Text = Values.SinglePipe.DN.ToString
        ' With the default Serie "Serie 2" the single pipe combo shows that text; in Normal mode
        ' there is no blank entry to show an empty serie.
        Me.CBSingePipeSerie.Text = Values.SinglePipe.Serie
        Me.tbSinglePipeH.Text = Values.SinglePipe.H.ToString
        Me.tbSinglePipeLmark.Text = Values.SinglePipe.Lmark.ToString

        'Double Pipe
        Me.ddDoublePipeDN.Text = Values.DoublePipe.DN.ToString
        Me.CBDoublePipeSerie.Text = Values.DoublePipe.Serie
        Me.tbDoublePipeH.Text = Values.DoublePipe.H.ToString
        Me.tbDoublePipeLmark.Text = Values.DoublePipe.Lmark.ToString

        'SingleFlex
        Me.ddSingleFlexPipeDN.Text = Values.SingleFlexPipe.DN.ToString
        Me.CBSingleFlexPipeSerie.Text = Values.SingleFlexPipe.Serie
        Me.tbSingleFlexPipeH.Text = Values.SingleFlexPipe.H.ToString
        Me.tbSingleFlexPipeLmark.Text = Values.SingleFlexPipe.Lmark.ToString

        'DoubleFlex
        Me.ddDoubleFlexPipeDN.Text = Values.DoubleFlexPipe.DN.ToString
        Me.CBDoubleFlexPipeSerie.Text = Values.DoubleFlexPipe.Serie
        Me.tbDoubleFlexPipeH.Text = Values.DoubleFlexPipe.H.ToString
        Me.tbDoubleFlexPipeLmark.Text = Values.DoubleFlexPipe.Lmark.ToString
        ' Only the two known models are written; any other value leaves the previous text in the
        ' combo.
        Select Case Values.ManufactorModel
            Case ValueCollection.ManufactorModels.Standard
                Me.CBManufacturingModel.Text = "Standard"
            Case ValueCollection.ManufactorModels.Konti
                Me.CBManufacturingModel.Text = "Konti"
        End Select
        ' For combos in DropDownList style a Text that matches no entry is not shown, so Tout 85
        ' and Tin 45 must be in the bound lists; in Advanced mode DropDown shows any value.
        Me.CBMy50.Text = Values.My50.ToString
        Me.CBPentanQuantity.Text = Values.PentanAmount.ToString
        Me.CBTout.Text = Values.Tout.ToString
        Me.CBTin.Text = Values.Tin.ToString
        Me.CBTOutdoor.Text = Values.Toutdoor.ToString
        Me.CBLifeSpan.Text = Values.Lifespan.ToString
        Me.CBIntrest.Text = Values.Interest.ToString
        Me.CBEnergiprisUtv.Text = Values.EnergyPriceDevelopment.ToString
        ' Energy price is a plain text box with no list, so any value is shown as it is.
        Me.TBEnergyPrice.Text = Values.EnergyPrice.ToString

        Me.m_OnClickEventsEnabled = True
    End Sub

#End Region

#Region " Form Events "
    ''' <summary>Changes the pipetype</summary>
    ''' <remarks>Handles the selecting event of the TabControl explicitly</remarks>
    Private Sub tabPipeType_Selecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles tabPipeType.Selecting
        ' If the desired TabPage is invalid, cancel out of the event.
        e.Cancel = Not Me.ValidateChildren()
        ' Validation runs before the flag check, so a child that fails validation cancels even a
        ' tab change made in code. Only tab changes made by the user while the flag is set reach
        ' the presenter.
        If Not Me.m_OnClickEventsEnabled Then Exit Sub
        ' Index 0 is Single, 1 Double, 2 SingleFlex and 3 DoubleFlex; any other index sends
        ' nothing.
        Select Case e.TabPageIndex
            Case 0
                Me.m_Presenter.SetPipeType(ValueCollection.PipeTypes.Single)
            Case 1
                Me.m_Presenter.SetPipeType(ValueCollection.PipeTypes.Double)
            Case 2
                Me.m_Presenter.SetPipeType(ValueCollection.PipeTypes.SingleFlex)
            Case 3
                Me.m_Presenter.SetPipeType(ValueCollection.PipeTypes.DoubleFlex)
        End Select
    End Sub

    ''' <summary>Changes the linked values</summary>
    ''' <remarks>Handles the selectedindexchanged event of the DiameterNumeric 
    ''' explicetely because it is no longer a AddHandler statement in sub new</remarks>
    Private Sub ddSingePipeSerie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles CBSinglePipeDN.SelectedIndexChanged, CBSingePipeSerie.SelectedIndexChanged
        If Not Me.m_OnClickEventsEnabled Then Exit Sub
        ' A change to either the DN or the serie sends both current texts together, e.g. DN "15"
        ' and serie "Serie 2" call SetSinglePipeDN(15, "Serie 2"). CInt throws on empty or
        ' non-numeric text and rounds a decimal text such as "20.5" to 20.
        Me.m_Presenter.SetSinglePipeDN(CInt(Me.CBSinglePipeDN.Text), Me.CBSingePipeSerie.Text)
    End Sub

    ''' <summary>Changes the linked values</summary>
    ''' <remarks>Handles the selectedindexchanged event of the DiameterNumeric 
    ''' explicetely because it is no longer a AddHandler statement in sub new</remarks>
    Private Sub ddDoublePipeDN_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles ddDoublePipeDN.SelectedIndexChanged, CBDoublePipeSerie.SelectedIndexChanged
        If Not Me.m_OnClickEventsEnabled Then Exit Sub
        ' Same pattern for the double pipe: a change to either combo sends the current DN and
        ' serie together.
        Me.m_Presenter.SetDoublePipeDN(CInt(Me.ddDoublePipeDN.Text), Me.CBDoublePipeSerie.Text)
    End Sub

    ''' <summary>Changes the linked values</summary>
    ''' <remarks>Handles the selectedindexchanged event of the DiameterNumeric 
    ''' explicetely because it is no longer a AddHandler statement in sub new</remarks>
    Private Sub cbSingleFlexPipeSerie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles ddSingleFlexPipeDN.SelectedIndexChanged, CBSingleFlexPipeSerie.SelectedIndexChanged
        If Not Me.m_OnClickEventsEnabled Then Exit Sub
        ' Same pattern for the single flex pipe; its DN combo supplies the integer and its serie
        ' combo the string.
        Me.m_Presenter.SetSingleFlexPipeDN(CInt(Me.ddSingleFlexPipeDN.Text), Me.CBSingleFlexPipeSerie.Text)
    End Sub

    ''' <summary>Changes the linked values</summary>
    ''' <remarks>Handles the selectedindexchanged event of the DiameterNumeric 
    ''' explicetely because it is no longer a AddHandler statement in sub new</remarks>
    Private Sub ddDoubleFlexPipeDN_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles CBDoubleFlexPipeSerie.SelectedIndexChanged, ddDoubleFlexPipeDN.SelectedIndexChanged
        If Not Me.m_OnClickEventsEnabled Then Exit Sub
        ' Same pattern for the double flex pipe, with the same CInt conversion of the DN text.
        Me.m_Presenter.SetDoubleFlexPipeDN(CInt(Me.ddDoubleFlexPipeDN.Text), Me.CBDoubleFlexPipeSerie.Text)
    End Sub

    'Manufacturing model
    ''' <summary>Changes the linked values</summary>
    Private Sub cbManufacturingModel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles CBManufacturingModel.SelectedIndexChanged
        If Not Me.m_OnClickEventsEnabled Then Exit Sub
        ' Index 0 means Standard; any other index, including -1 when nothing is selected, is sent
        ' as Konti.
        If Me.CBManufacturingModel.SelectedIndex = 0 Then
            Me.m_Presenter.SetManufacturingModel(ValueCollection.ManufactorModels.Standard)
        Else
            Me.m_Presenter.SetManufacturingModel(ValueCollection.ManufactorModels.Konti)
        End If
    End Sub
#End Region

End Class
