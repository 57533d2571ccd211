' Holds all input values of one project so they can be saved and loaded as a single XML document.
' Every field sits behind a public read/write property with no checks or side effects, which is
' what XmlSerializer works with: it builds the object through the implicit parameterless
' constructor, then writes and restores each public read/write property. The four pipe objects are
' created with the instance, and PipeType only records which of them is in use, so all four are
' saved either way. Saved and FileName are public properties too, so they also go into the file.
Imports System
Imports System.ComponentModel


<Serializable()> _
Public Class ValueCollection



#Region "Declarations"
    ''' <summary>
    ''' Strings start as Nothing. XmlSerializer writes no element for a Nothing string, and loading
    ''' such a file leaves the field Nothing rather than empty.
    ''' </summary>
    Private m_ProjectName As String
    Private m_CustomerName As String
    Private m_DrawingNo As String
    Private m_Area As String
    ''' <summary>
    ''' Date and time are kept as text, so nothing here parses or checks their format.
    ''' </summary>
    Private m_CreationDate As String
    Private m_CreationTime As String
    Private m_FromPos As String
    Private m_FromStreet As String
    Private m_ToPos As String
    Private m_ToStreet As String

    ''' <summary>
    ''' Numeric fields start at 0 and stay 0 after loading a file that lacks their element.
    ''' </summary>
    Private m_Investment As Double
    Private m_Category As String

    ''' <summary>
    ''' Enum values are written to the XML by member name, so renaming a member makes older files
    ''' fail to load. A new instance starts at Standard, the zero value.
    ''' </summary>
    Public Enum ManufactorModels
        Standard
        Konti
    End Enum
    Private m_ManufactorModel As ManufactorModels

    Private m_pTotal As Double                   '##
    Private m_My50 As Double                     '#3
    Private m_PentanAmount As Double             '#4
    Private m_Tout As Double                     '#7
    Private m_Tin As Double                      '#8
    Private m_Toutdoor As Double                 '#9
    Private m_Lifespan As Integer                '#10 
    Private m_Interest As Double                 '#11
    Private m_EnergyPriceDevelopment As Double   '#14
    Private m_EnergyPrice As Double              '#14

    ''' <summary>
    ''' Single and Double are bracketed because they are Visual Basic type keywords. A new instance
    ''' starts at Single, and the member names are what the XML stores.
    ''' </summary>
    Public Enum PipeTypes
        [Single]
        [Double]
        SingleFlex
        DoubleFlex
    End Enum
    Private m_PipeType As PipeTypes

    ''' <summary>
    ''' These are created with the instance, so each getter returns an object on a new collection
    ''' without a null check. Loading replaces an object only when the file has its element.
    ''' </summary>
    Private m_SinglePipe As New SinglePipeType
    Private m_DoublePipe As New DoublePipeType
    Private m_SingleFlexPipe As New SingleFlexPipeType
    Private m_DoubleFlexPipe As New DoubleFlexPipeType


    ''' <summary>
    ''' Because both are exposed as public properties below, they are written into the saved XML and
    ''' restored on load along with the project data.
    ''' </summary>
    Private m_Saved As Boolean
    Private m_FileName As String

#End Region

#Region "Properties"

    ''' <summary>
    ''' XmlSerializer names each element after its property, so renaming any property here means
    ''' that value in older files is silently ignored on load.
    ''' </summary>
    Public Property ProjectName() As String
        Get
            Return m_ProjectName
        End Get
        Set(ByVal value As String)
            m_ProjectName = value
        End Set
    End Property


    Public Property CustomerName() As String
        Get
            Return m_CustomerName
        End Get
        Set(ByVal value As String)
            m_CustomerName = value
        End Set
    End Property


    Public Property DrawingNo() As String
        Get
            Return m_DrawingNo
        End Get
        Set(ByVal value As String)
            m_DrawingNo = value
        End Set
    End Property

    Public Property Area() As String
        Get
            Return m_Area
        End Get
        Set(ByVal value As String)
            m_Area = value
        End Set
    End Property

    Public Property CreationDate() As String
        Get
            Return m_CreationDate
        End Get
        Set(ByVal value As String)
            m_CreationDate = value
        End Set
    End Property

    Public Property CreationTime() As String
        Get
            Return m_CreationTime
        End Get
        Set(ByVal value As String)
            m_CreationTime = value
        End Set
    End Property

    Public Property FromPos() As String
        Get
            Return m_FromPos
        End Get
        Set(ByVal value As String)
            m_FromPos = value
        End Set
    End Property

    Public Property FromStreet() As String
        Get
            Return m_FromStreet
        End Get
        Set(ByVal value As String)
            m_FromStreet = value
        End Set
    End Property


    Public Property ToPos() As String
        Get
            Return m_ToPos
        End Get
        Set(ByVal value As String)
            m_ToPos = value
        End Set
    End Property

    Public Property ToStreet() As String
        Get
            Return m_ToStreet
        End Get
        Set(ByVal value As String)
            m_ToStreet = value
        End Set
    End Property


    Public Property Investment() As Double
        Get
            Return m_Investment
        End Get
        Set(ByVal value As Double)
            m_Investment = value
        End Set
    End Property


    Public Property Category() As String
        Get
            Return m_Category
        End Get
        Set(ByVal value As String)
            m_Category = value
        End Set
    End Property

    Public Property ManufactorModel() As ManufactorModels
        Get
            Return m_ManufactorModel
        End Get
        Set(ByVal value As ManufactorModels)
            m_ManufactorModel = value
        End Set
    End Property


    Public Property PTotal() As Double
        Get
            Return m_pTotal
        End Get
        Set(ByVal value As Double)
            m_pTotal = value
        End Set
    End Property

    Public Property My50() As Double
        Get
            Return m_My50
        End Get
        Set(ByVal value As Double)
            m_My50 = value
        End Set
    End Property

    Public Property PentanAmount() As Double
        Get
            Return m_PentanAmount
        End Get
        Set(ByVal value As Double)
            m_PentanAmount = value
        End Set
    End Property

    Public Property Tout() As Double
        Get
            Return m_Tout
        End Get
        Set(ByVal value As Double)
            m_Tout = value
        End Set
    End Property

    Public Property Tin() As Double
        Get
            Return m_Tin
        End Get
        Set(ByVal value As Double)
            m_Tin = value
        End Set
    End Property

    Public Property Toutdoor() As Double
        Get
            Return m_Toutdoor
        End Get
        Set(ByVal value As Double)
            m_Toutdoor = value
        End Set
    End Property

    Public Property Lifespan() As Integer
        Get
            Return m_Lifespan
        End Get
        Set(ByVal value As Integer)
            m_Lifespan = value
        End Set
    End Property

    Public Property Interest() As Double
        Get
            Return m_Interest
        End Get
        Set(ByVal value As Double)
            m_Interest = value
        End Set
    End Property

    Public Property EnergyPriceDevelopment() As Double
        Get
            Return m_EnergyPriceDevelopment
        End Get
        Set(ByVal value As Double)
            m_EnergyPriceDevelopment = value
        End Set
    End Property

    Public Property EnergyPrice() As Double
        Get
            Return m_EnergyPrice
        End Get
        Set(ByVal value As Double)
            m_EnergyPrice = value
        End Set
    End Property

    ''' <summary>
    ''' Setting this leaves the four pipe objects untouched, so data already entered for the other
    ''' pipe types is kept and saved.
    ''' </summary>
    Public Property PipeType() As PipeTypes
        Get
            Return m_PipeType
        End Get
        Set(ByVal value As PipeTypes)
            m_PipeType = value
        End Set
    End Property

    ''' <summary>
    ''' The setter accepts Nothing, after which the getter returns Nothing. The same holds for the
    ''' other three pipe properties.
    ''' </summary>
    Public Property SinglePipe() As SinglePipeType
        Get
            Return m_SinglePipe
        End Get
        Set(ByVal value As SinglePipeType)
            m_SinglePipe = value
        End Set
    End Property

    Public Property DoublePipe() As DoublePipeType
        Get
            Return m_DoublePipe
        End Get
        Set(ByVal value As DoublePipeType)
            m_DoublePipe = value
        End Set
    End Property

    Public Property SingleFlexPipe() As SingleFlexPipeType
        Get
            Return m_SingleFlexPipe
        End Get
        Set(ByVal value As SingleFlexPipeType)
            m_SingleFlexPipe = value
        End Set
    End Property

    Public Property DoubleFlexPipe() As DoubleFlexPipeType
        Get
            Return m_DoubleFlexPipe
        End Get
        Set(ByVal value As DoubleFlexPipeType)
            m_DoubleFlexPipe = value
        End Set
    End Property


    ''' <summary>
    ''' Utillity.SaveToFile does not set this; it changes only when some caller assigns it.
    ''' </summary>
    Public Property Saved() As Boolean
        Get
            Return m_Saved
        End Get
        Set(ByVal value As Boolean)
            m_Saved = value
        End Set
    End Property

    ''' <summary>
    ''' Utillity does not read this, because its methods take the path as a parameter.
    ''' </summary>
    Public Property FileName() As String
        Get
            Return m_FileName
        End Get
        Set(ByVal value As String)
            m_FileName = value
        End Set
    End Property

#End Region

End Class
