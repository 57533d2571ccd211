''' <summary>
''' The main window: the input form and the three reports in pages, with the file, mode and help
''' menus.
''' </summary>
Friend Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the input form's calculation to the file, which becomes its FileName, and remembers
    ''' the folder for the file dialogs.
    ''' </summary>
    Friend Sub SaveCalculation(ByVal fileName As String)
        Dim values As ValueCollection = InputForm.Values
        values.FileName = fileName
        values.Saved = True
        Utillity.SaveToFile(values, fileName)
        My.Settings.SaveDirectory = IO.Path.GetDirectoryName(fileName)
        My.Settings.Save()
    End Sub

    Friend Sub OpenCalculation(ByVal fileName As String)
        InputForm.SetValues(Utillity.OpenFile(fileName))
    End Sub

    ''' <summary>
    ''' The input form's setter adds or removes a blank serie on every call, so it is set only when
    ''' the mode changes.
    ''' </summary>
    Friend Sub SetInputMode(ByVal mode As UCInputForm.InputModes)
        If InputForm.InputMode <> mode Then InputForm.InputMode = mode
        mnuOrderForm.Checked = (mode = UCInputForm.InputModes.Normal)
        mnuCalculation.Checked = (mode = UCInputForm.InputModes.Advanced)
    End Sub

    Private Sub mnuNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNew.Click
        InputForm.Reset()
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        DialogOpen.InitialDirectory = My.Settings.SaveDirectory
        If DialogOpen.ShowDialog(Me) = DialogResult.OK Then OpenCalculation(DialogOpen.FileName)
    End Sub

    ''' <summary>
    ''' Asks for a file only while the calculation has not been saved, then writes the same file.
    ''' </summary>
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        If InputForm.Values.Saved Then
            SaveCalculation(InputForm.Values.FileName)
        Else
            mnuSaveAs_Click(sender, e)
        End If
    End Sub

    Private Sub mnuSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveAs.Click
        DialogSave.InitialDirectory = My.Settings.SaveDirectory
        If DialogSave.ShowDialog(Me) = DialogResult.OK Then SaveCalculation(DialogSave.FileName)
    End Sub

    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuOrderForm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOrderForm.Click
        SetInputMode(UCInputForm.InputModes.Normal)
    End Sub

    Private Sub mnuCalculation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalculation.Click
        SetInputMode(UCInputForm.InputModes.Advanced)
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Using about As New frmAbout
            about.ShowDialog(Me)
        End Using
    End Sub

    ''' <summary>
    ''' A report page gets the input form's current calculation as its active one, or as the
    ''' reference (row 0) of its comparisons.
    ''' </summary>
    Private Sub tabMain_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabMain.SelectedIndexChanged
        Dim values As ValueCollection = InputForm.Values
        If tabMain.SelectedTab Is tabHeatLoss Then
            HeatLoss.AddCalculation("Active", values)
        ElseIf tabMain.SelectedTab Is tabAnalysis Then
            AnalysisReport.SetDefaultValues(values)
            AnalysisReport.AddCalculation("0", values)
        ElseIf tabMain.SelectedTab Is tabEconomy Then
            EconomyReport.SetDefaultValues(values)
            EconomyReport.AddCalculation(0, values)
        End If
    End Sub

End Class
