Imports System.Collections.Generic

''' <summary>
''' The result of a calculation: the input it was made from, the U-value of each year and, when
''' compared with a reference, the savings, costs and result.
''' </summary>
Public Class CalculatedValues

#Region "Declarations"
    ''' <summary>
    ''' Holds no input until InputValues is set, and nothing in this class checks that the results
    ''' below were made from it.
    ''' </summary>
    Private m_InputValues As ValueCollection
    ''' <summary>
    ''' Created up front, so the calculator can add to it straight away.
    ''' </summary>
    Private m_IntermediateHeatTransferValues As New List(Of Double)
    ''' <summary>
    ''' Kept apart from the list and never recomputed from it here, so whoever fills the list must
    ''' set this too. For example, with 0.30 and 0.32 in the list it still reads 0 until 0.31 is
    ''' assigned.
    ''' </summary>
    Private m_IntermediateHeatTransferAverageValue As Double
    ''' <summary>
    ''' This and the four Double fields after it stay 0 until assigned, so a result never compared
    ''' with a reference reads as zero savings, cost and result.
    ''' </summary>
    Private m_EnergySavings As Double
    Private m_EnergySavingsInMoney As Double
    Private m_CostIncreaseBasedOnCatalog As Double
    Private m_TotalCost As Double
    Private m_Result As Double
#End Region

#Region "Properties"

    Public Property InputValues() As ValueCollection
        Get
            Return m_InputValues
        End Get
        Set(ByVal value As ValueCollection)
            m_InputValues = value
        End Set
    End Property

    Public Property IntermediateHeatTransferValues() As List(Of Double)
        Get
            ' Returns the stored list itself, so calling Add on the returned list changes this
            ' result directly.
            Return m_IntermediateHeatTransferValues
        End Get
        Set(ByVal value As List(Of Double))
            ' Assigning replaces the list made at construction. Assigning Nothing makes a later
            ' Add through the getter throw NullReferenceException.
            m_IntermediateHeatTransferValues = value
        End Set
    End Property

    Public Property IntermediateHeatTransferAverageValue() As Double
        Get
            Return m_IntermediateHeatTransferAverageValue
        End Get
        Set(ByVal value As Double)
            m_IntermediateHeatTransferAverageValue = value
        End Set
    End Property

    Public Property EnergySavings() As Double
        Get
            Return m_EnergySavings
        End Get
        Set(ByVal value As Double)
            m_EnergySavings = value
        End Set
    End Property

    Public Property EnergySavingsInMoney() As Double
        Get
            Return m_EnergySavingsInMoney
        End Get
        Set(ByVal value As Double)
            m_EnergySavingsInMoney = value
        End Set
    End Property

    Public Property CostIncreaseBasedOnCatalog() As Double
        Get
            Return m_CostIncreaseBasedOnCatalog
        End Get
        Set(ByVal value As Double)
            m_CostIncreaseBasedOnCatalog = value
        End Set
    End Property

    Public Property TotalCost() As Double
        Get
            Return m_TotalCost
        End Get
        Set(ByVal value As Double)
            m_TotalCost = value
        End Set
    End Property

    Public Property Result() As Double
        Get
            Return m_Result
        End Get
        Set(ByVal value As Double)
            m_Result = value
        End Set
    End Property

#End Region

End Class
