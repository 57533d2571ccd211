Option Strict On
Option Explicit On
#Region "Imports"
Imports System
Imports System.ComponentModel
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports Infragistics.Win


#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class UCInputForm
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabPipeType As System.Windows.Forms.TabControl
    Friend WithEvents tabSinglePipe As System.Windows.Forms.TabPage
    Friend WithEvents tabDoublePipe As System.Windows.Forms.TabPage
    Friend WithEvents tbSinglePipeC As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbSinglePipeD As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbSinglePipeH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbSinglePipeLmark As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbSinglePipeDE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbSinglePipeDY As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextSingleD As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextSingleH As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextSingleLmark As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextSingleDE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextSingleDY As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextSingleC As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextSingleSerie As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextSingleDN As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextDoubleD As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextDoubleC As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextDoubleH As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextDoubleDE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextDoubleDY As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextDoubleLmark As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTextDoubleDN As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tbDoublePipeLmark As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbDoublePipeH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbDoublePipeDY As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbDoublePipeDE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbDoublePipeD As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbDoublePipeC As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTextDoubleSerie As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tabSingleFlexPipe As System.Windows.Forms.TabPage
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tbSingleFlexPipeLmark As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbSingleFlexPipeH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbSingleFlexPipeDY As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbSingleFlexPipeDE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbSingleFlexPipeD As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbSingleFlexPipeC As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tabDoubleFlexPipe As System.Windows.Forms.TabPage
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tbDoubleFlexPipeLmark As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbDoubleFlexPipeH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbDoubleFlexPipeDY As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbDoubleFlexPipeDE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbDoubleFlexPipeD As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents tbDoubleFlexPipeC As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel

#Region "Private Fields"
    Private m_OnClickEventsEnabled As Boolean
    Private m_InputMode As InputModes
#End Region

End Class
