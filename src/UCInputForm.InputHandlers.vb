' Forwards each edit on the input form to m_Presenter, with one handler per control, so the form
' does not hold the values itself. Combo picks and text boxes are sent as soon as they change. The
' numeric pipe editors use two steps: Validating asks the presenter's matching IsValid method and
' cancels the focus change when it refuses the value, and Validated, which WinForms raises only
' after an uncancelled Validating, sends the value. Every sending handler first checks the shared
' m_OnClickEventsEnabled flag and does nothing while it is False. In Advanced input mode, a change
' of a pipe's DY or D also resets that pipe's series combo.
Imports Infragistics.Win.UltraWinEditors

Friend Partial Class UCInputForm
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Decides whether the pipe DY and D handlers also touch the series combos; these handlers test
    ''' only for Advanced, and in Normal mode the series combos are left alone.
    ''' </summary>
    Friend Enum InputModes As Integer
        Normal = 0
        Advanced = 1
    End Enum

    ''' <summary>
    ''' CDbl parses the displayed text with the current culture; unlike Tout and the energy price,
    ''' no IsNumeric check comes before it, so text that does not convert raises
    ''' InvalidCastException out of the handler.
    ''' </summary>
    Private Sub cbMy50_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CBMy50.SelectedIndexChanged
        ' The flag is checked before anything else, so SelectedIndex or Text changes made while it
        ' is False never call the presenter; the same guard opens each sending handler below.
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetMy50(CDbl(CBMy50.Text))
    End Sub
    Private Sub cbPentanQuantity_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CBPentanQuantity.SelectedIndexChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetPentanQuantity(CDbl(CBPentanQuantity.Text))
    End Sub
    ''' <summary>
    ''' When typed text fails the presenter's check, e.Cancel keeps focus in the combo and
    ''' suppresses Validated, so that value never reaches SetTout. Text that is not a number,
    ''' including an empty box, is refused the same way.
    ''' </summary>
    Private Sub cbTout_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CBTout.Validating
        Dim cb As ComboBox = CType(sender, ComboBox)
        ' OrElse short-circuits, so CDbl and IsValidTout run only on numeric text; with a plain
        ' Or, CDbl would throw on text such as "abc" instead of cancelling the focus change.
        e.Cancel = Not IsNumeric(cb.Text) OrElse Not m_Presenter.IsValidTout(CDbl(cb.Text))
    End Sub
    ''' <summary>
    ''' A pick from the list is sent at once, before IsValidTout has looked at it, because that
    ''' check runs only when focus leaves the combo; Validated below then sends the same value a
    ''' second time.
    ''' </summary>
    Private Sub cbTout_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CBTout.SelectedIndexChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetTout(CDbl(CBTout.Text))
    End Sub
    ''' <summary>
    ''' Typed Tout text reaches the presenter only here, after cbTout_Validating has accepted it; no
    ''' second check is needed because a cancelled Validating stops this event.
    ''' </summary>
    Private Sub cbTout_Validated(sender As System.Object, e As System.EventArgs) Handles CBTout.Validated
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetTout(CDbl(CBTout.Text))
    End Sub
    Private Sub cbTin_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CBTin.SelectedIndexChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetTin(CDbl(CBTin.Text))
    End Sub
    Private Sub cbTOutdoor_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CBTOutdoor.SelectedIndexChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetToutdoor(CDbl(CBTOutdoor.Text))
    End Sub
    ''' <summary>
    ''' CInt rounds to the nearest integer and sends halves to the even neighbour, so "7.5" sends 8
    ''' and "6.5" sends 6; a value outside the Integer range raises OverflowException.
    ''' </summary>
    Private Sub cbLifeSpan_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CBLifeSpan.SelectedIndexChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetLifespan(CInt(CBLifeSpan.Text))
    End Sub
    Private Sub cbIntrest_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CBIntrest.SelectedIndexChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetInterest(CDbl(CBIntrest.Text))
    End Sub
    ''' <summary>
    ''' Sent as a Double parsed from the combo text, on the same terms as the interest and
    ''' temperature combos above.
    ''' </summary>
    Private Sub cbEnergiprisUtv_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CBEnergiprisUtv.SelectedIndexChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetEnergyPriceDevelopment(CDbl(CBEnergiprisUtv.Text))
    End Sub
    ''' <summary>
    ''' TextChanged fires on every keystroke, so each partial entry is parsed and sent: typing 125
    ''' sends 1, then 12, then 125. Text that is not a number yet, such as an empty box or a lone
    ''' sign, is not sent, so the last number stays.
    ''' </summary>
    Private Sub tbEnergyPrice_TextChanged(sender As System.Object, e As System.EventArgs) Handles TBEnergyPrice.TextChanged
        ' Both sides of Or are evaluated, and CDbl below runs only when the flag is on and
        ' IsNumeric has accepted the text.
        If m_OnClickEventsEnabled = False Or Not IsNumeric(TBEnergyPrice.Text) Then Exit Sub
        m_Presenter.SetEnergyPrice(CDbl(TBEnergyPrice.Text))
    End Sub
    ''' <summary>
    ''' The text boxes send their raw string on every keystroke, including empty text, without
    ''' parsing it; the creation date is also passed on as typed text and not as a parsed date.
    ''' </summary>
    Private Sub tbCustomer_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbCustomer.TextChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetCustomer(tbCustomer.Text)
    End Sub
    Private Sub tbProjectName_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbProjectName.TextChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetProjectName(tbProjectName.Text)
    End Sub
    Private Sub tbDrawingNo_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbDrawingNo.TextChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetDrawingNo(tbDrawingNo.Text)
    End Sub
    Private Sub tbArea_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbArea.TextChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetArea(tbArea.Text)
    End Sub
    Private Sub tbCreationDate_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbCreationDate.TextChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetCreationDate(tbCreationDate.Text)
    End Sub
    Private Sub tbFromPos_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbFromPos.TextChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetFromPos(tbFromPos.Text)
    End Sub
    Private Sub tbFromStreet_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbFromStreet.TextChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetFromStreet(tbFromStreet.Text)
    End Sub
    Private Sub tbToPos_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbToPos.TextChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetToPos(tbToPos.Text)
    End Sub
    Private Sub tbToStreet_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbToStreet.TextChanged
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetToStreet(tbToStreet.Text)
    End Sub
    ''' <summary>
    ''' Casting sender lets the body read the editor that raised the event. Its Value is an Object,
    ''' and CDbl turns Nothing into 0, so an empty editor is checked as 0. The Validating handlers
    ''' do not test m_OnClickEventsEnabled, so the presenter's check still holds focus while sending
    ''' is switched off.
    ''' </summary>
    Private Sub tbSinglePipeDY_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbSinglePipeDY.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidSinglePipeDY(CDbl(num.Value))
    End Sub
    Private Sub tbSingleFlexPipeDY_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbSingleFlexPipeDY.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidSingleFlexPipeDY(CDbl(num.Value))
    End Sub
    ''' <summary>
    ''' The presenter gets the new DY before the series combo is reset, so whatever runs on that
    ''' combo's SelectedIndexChanged already sees the new DY. Setting SelectedIndex to 0 needs at
    ''' least one item in the combo, or it raises ArgumentOutOfRangeException, and if the index is
    ''' already 0 no SelectedIndexChanged is raised.
    ''' </summary>
    Private Sub tbSinglePipeDY_Validated(sender As System.Object, e As System.EventArgs) Handles tbSinglePipeDY.Validated
        If m_OnClickEventsEnabled Then
            m_Presenter.SetSinglePipeDY(CDbl(tbSinglePipeDY.Value))
            If m_InputMode = InputModes.Advanced Then
                CBSingePipeSerie.SelectedIndex = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Follows the same flow as the non-flex DY handler, but uses the flex setter and
    ''' CBSingleFlexPipeSerie.
    ''' </summary>
    Private Sub tbSingleFlexPipeDY_Validated(sender As System.Object, e As System.EventArgs) Handles tbSingleFlexPipeDY.Validated
        If m_OnClickEventsEnabled Then
            m_Presenter.SetSingleFlexPipeDY(CDbl(tbSingleFlexPipeDY.Value))
            If m_InputMode = InputModes.Advanced Then
                CBSingleFlexPipeSerie.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub tbSinglePipeD_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbSinglePipeD.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidSinglePipeD(CDbl(num.Value))
    End Sub
    Private Sub tbSingleFlexPipeD_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbSingleFlexPipeD.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidSingleFlexPipeD(CDbl(num.Value))
    End Sub
    ''' <summary>
    ''' A changed D blanks the shown series text, while a changed DY picks the first series entry,
    ''' and H, Lmark and C leave the series combo alone. For example, entering a new D in Advanced
    ''' mode sends it, and the series combo then shows empty text.
    ''' </summary>
    Private Sub tbSinglePipeD_Validated(sender As System.Object, e As System.EventArgs) Handles tbSinglePipeD.Validated
        If m_OnClickEventsEnabled Then
            m_Presenter.SetSinglePipeD(CDbl(tbSinglePipeD.Value))
            If m_InputMode = InputModes.Advanced Then
                CBSingePipeSerie.Text = ""
            End If
        End If
    End Sub
    Private Sub tbSingleFlexPipeD_Validated(sender As System.Object, e As System.EventArgs) Handles tbSingleFlexPipeD.Validated
        If m_OnClickEventsEnabled Then
            m_Presenter.SetSingleFlexPipeD(CDbl(tbSingleFlexPipeD.Value))
            If m_InputMode = InputModes.Advanced Then
                CBSingleFlexPipeSerie.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same validate-then-send pair as DY and D, with no series side effect in either
    ''' input mode.
    ''' </summary>
    Private Sub tbSinglePipeH_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbSinglePipeH.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidSinglePipeH(CDbl(num.Value))
    End Sub
    Private Sub tbSingleFlexPipeH_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbSingleFlexPipeH.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidSingleFlexPipeH(CDbl(num.Value))
    End Sub
    ''' <summary>
    ''' Runs only after IsValidSinglePipeH has accepted the value, so the editor's Value is sent as
    ''' it stands, without another check.
    ''' </summary>
    Private Sub tbSinglePipeH_Validated(sender As System.Object, e As System.EventArgs) Handles tbSinglePipeH.Validated
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetSinglePipeH(CDbl(tbSinglePipeH.Value))
    End Sub
    Private Sub tbSingleFlexPipeH_Validated(sender As System.Object, e As System.EventArgs) Handles tbSingleFlexPipeH.Validated
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetSingleFlexPipeH(CDbl(tbSingleFlexPipeH.Value))
    End Sub

    ''' <summary>
    ''' A value refused by IsValidSinglePipeLmark keeps focus in the editor, and the presenter keeps
    ''' its previous Lmark because no setter is called.
    ''' </summary>
    Private Sub tbSinglePipeLmark_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbSinglePipeLmark.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidSinglePipeLmark(CDbl(num.Value))
    End Sub
    Private Sub tbSingleFlexPipeLmark_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbSingleFlexPipeLmark.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidSingleFlexPipeLmark(CDbl(num.Value))
    End Sub
    Private Sub tbSinglePipeLmark_Validated(sender As System.Object, e As System.EventArgs) Handles tbSinglePipeLmark.Validated
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetSinglePipeLmark(CDbl(tbSinglePipeLmark.Value))
    End Sub
    Private Sub tbSingleFlexPipeLmark_Validated(sender As System.Object, e As System.EventArgs) Handles tbSingleFlexPipeLmark.Validated
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetSingleFlexPipeLmark(CDbl(tbSingleFlexPipeLmark.Value))
    End Sub

    ''' <summary>
    ''' C values are checked by IsValidSinglePipeC when focus leaves the editor, and the matching
    ''' Validated handler sends them.
    ''' </summary>
    Private Sub tbSinglePipeC_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbSinglePipeC.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidSinglePipeC(CDbl(num.Value))
    End Sub
    Private Sub tbSingleFlexPipeC_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbSingleFlexPipeC.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidSingleFlexPipeC(CDbl(num.Value))
    End Sub
    Private Sub tbSinglePipeC_Validated(sender As System.Object, e As System.EventArgs) Handles tbSinglePipeC.Validated
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetSinglePipeC(CDbl(tbSinglePipeC.Value))
    End Sub
    Private Sub tbSingleFlexPipeC_Validated(sender As System.Object, e As System.EventArgs) Handles tbSingleFlexPipeC.Validated
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetSingleFlexPipeC(CDbl(tbSingleFlexPipeC.Value))
    End Sub

    ''' <summary>
    ''' The double-pipe handlers repeat the single-pipe pattern field by field. Each calls its own
    ''' IsValid and Set methods on the presenter and, for DY and D, resets its own series combo,
    ''' either CBDoublePipeSerie or CBDoubleFlexPipeSerie.
    ''' </summary>
    Private Sub tbDoublePipeDY_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbDoublePipeDY.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidDoublePipeDY(CDbl(num.Value))
    End Sub
    Private Sub tbDoubleFlexPipeDY_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbDoubleFlexPipeDY.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidDoubleFlexPipeDY(CDbl(num.Value))
    End Sub
    ''' <summary>
    ''' In Advanced mode DY is sent first and CBDoublePipeSerie then moves to its first entry; in
    ''' Normal mode only the value is sent.
    ''' </summary>
    Private Sub tbDoublePipeDY_Validated(sender As System.Object, e As System.EventArgs) Handles tbDoublePipeDY.Validated
        If m_OnClickEventsEnabled Then
            m_Presenter.SetDoublePipeDY(CDbl(tbDoublePipeDY.Value))
            If m_InputMode = InputModes.Advanced Then
                CBDoublePipeSerie.SelectedIndex = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Follows the same order for the flex double pipe: send to SetDoubleFlexPipeDY, then select
    ''' entry 0 of CBDoubleFlexPipeSerie in Advanced mode.
    ''' </summary>
    Private Sub tbDoubleFlexPipeDY_Validated(sender As System.Object, e As System.EventArgs) Handles tbDoubleFlexPipeDY.Validated
        If m_OnClickEventsEnabled Then
            m_Presenter.SetDoubleFlexPipeDY(CDbl(tbDoubleFlexPipeDY.Value))
            If m_InputMode = InputModes.Advanced Then
                CBDoubleFlexPipeSerie.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub tbDoublePipeD_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbDoublePipeD.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidDoublePipeD(CDbl(num.Value))
    End Sub
    Private Sub tbDoubleFlexPipeD_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbDoubleFlexPipeD.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidDoubleFlexPipeD(CDbl(num.Value))
    End Sub
    ''' <summary>
    ''' Clearing CBDoublePipeSerie.Text after sending D leaves no series shown, as the single-pipe D
    ''' handler does.
    ''' </summary>
    Private Sub tbDoublePipeD_Validated(sender As System.Object, e As System.EventArgs) Handles tbDoublePipeD.Validated
        If m_OnClickEventsEnabled Then
            m_Presenter.SetDoublePipeD(CDbl(tbDoublePipeD.Value))
            If m_InputMode = InputModes.Advanced Then
                CBDoublePipeSerie.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Sends the flex double D first, then blanks CBDoubleFlexPipeSerie in Advanced mode; the
    ''' combo's item list itself is not changed here.
    ''' </summary>
    Private Sub tbDoubleFlexPipeD_Validated(sender As System.Object, e As System.EventArgs) Handles tbDoubleFlexPipeD.Validated
        If m_OnClickEventsEnabled Then
            m_Presenter.SetDoubleFlexPipeD(CDbl(tbDoubleFlexPipeD.Value))
            If m_InputMode = InputModes.Advanced Then
                CBDoubleFlexPipeSerie.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' A value refused by IsValidDoublePipeH keeps focus in the editor, and the matching Validated
    ''' handler is not raised for it.
    ''' </summary>
    Private Sub tbDoublePipeH_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbDoublePipeH.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidDoublePipeH(CDbl(num.Value))
    End Sub
    Private Sub tbDoubleFlexPipeH_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbDoubleFlexPipeH.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidDoubleFlexPipeH(CDbl(num.Value))
    End Sub
    Private Sub tbDoublePipeH_Validated(sender As System.Object, e As System.EventArgs) Handles tbDoublePipeH.Validated
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetDoublePipeH(CDbl(tbDoublePipeH.Value))
    End Sub
    Private Sub tbDoubleFlexPipeH_Validated(sender As System.Object, e As System.EventArgs) Handles tbDoubleFlexPipeH.Validated
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetDoubleFlexPipeH(CDbl(tbDoubleFlexPipeH.Value))
    End Sub

    ''' <summary>
    ''' Checks the double-pipe Lmark with its own presenter method, separate from the single-pipe
    ''' Lmark check, so each can accept a different range.
    ''' </summary>
    Private Sub tbDoublePipeLmark_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbDoublePipeLmark.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidDoublePipeLmark(CDbl(num.Value))
    End Sub
    Private Sub tbDoubleFlexPipeLmark_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbDoubleFlexPipeLmark.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidDoubleFlexPipeLmark(CDbl(num.Value))
    End Sub
    Private Sub tbDoublePipeLmark_Validated(sender As System.Object, e As System.EventArgs) Handles tbDoublePipeLmark.Validated
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetDoublePipeLmark(CDbl(tbDoublePipeLmark.Value))
    End Sub
    Private Sub tbDoubleFlexPipeLmark_Validated(sender As System.Object, e As System.EventArgs) Handles tbDoubleFlexPipeLmark.Validated
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetDoubleFlexPipeLmark(CDbl(tbDoubleFlexPipeLmark.Value))
    End Sub

    ''' <summary>
    ''' Checks C on leaving the editor; an empty editor reaches IsValidDoublePipeC as 0 through
    ''' CDbl.
    ''' </summary>
    Private Sub tbDoublePipeC_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbDoublePipeC.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidDoublePipeC(CDbl(num.Value))
    End Sub
    Private Sub tbDoubleFlexPipeC_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles tbDoubleFlexPipeC.Validating
        Dim num As UltraNumericEditor = CType(sender, UltraNumericEditor)
        e.Cancel = Not m_Presenter.IsValidDoubleFlexPipeC(CDbl(num.Value))
    End Sub
    Private Sub tbDoublePipeC_Validated(sender As System.Object, e As System.EventArgs) Handles tbDoublePipeC.Validated
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetDoublePipeC(CDbl(tbDoublePipeC.Value))
    End Sub
    ''' <summary>
    ''' Like the other Validated handlers, this sends the editor's current Value, which Validating
    ''' has just accepted, and sends nothing while m_OnClickEventsEnabled is False.
    ''' </summary>
    Private Sub tbDoubleFlexPipeC_Validated(sender As System.Object, e As System.EventArgs) Handles tbDoubleFlexPipeC.Validated
        If m_OnClickEventsEnabled = False Then Exit Sub
        m_Presenter.SetDoubleFlexPipeC(CDbl(tbDoubleFlexPipeC.Value))
    End Sub

    Private Sub tbSinglePipeC_ValueChanged(sender As System.Object, e As System.EventArgs) Handles tbSinglePipeC.ValueChanged

    End Sub
End Class
