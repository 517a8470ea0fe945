Imports System.Runtime.Serialization

Namespace SystemData

    ''' <summary>
    ''' Clients match on the data contract namespace and the DataMember names, so changing any of
    ''' them breaks existing serialized data.
    ''' </summary>
    <Serializable()> _
    <DataContractAttribute([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TypeOfSettlementLossConditionCode
        Inherits GenericDescriptionSystemObject

#Region "Declarations"

        <DataMember(Name:="TypeOfSettlementLossConditionCodeId")> _
            Private m_TypeOfSettlementLossConditionCodeId As Integer

        ''' <summary>
        ''' A Byte holds only codes 0 through 255, and the Code setter has the same range.
        ''' </summary>
        <DataMember(Name:="code")> _
            Private m_Code As Byte

#End Region

#Region "Class Constructors"

        ''' <summary>
        ''' ctor: constructor for the TypeOfSettlementLossConditionCode class
        ''' </summary>
        ''' <remarks>A default constructor for the TypeOfSettlementLossConditionCode class.</remarks>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' ctor: constructor for the TypeOfSettlementLossConditionCode class which takes a data row
        ''' </summary>
        ''' <remarks>A constructor for the TypeOfSettlementLossConditionCode class that creates and populates the object based on the passed Data Row.</remarks>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv.Row)
        End Sub

        ''' <summary>
        ''' ctor: constructor for the TypeOfSettlementLossConditionCode class
        ''' </summary>
        ''' <remarks>A constructor for the TypeOfSettlementLossConditionCode class that creates and populates the object based on the passed Data Row.</remarks>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Inherited Functions"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            m_TypeOfSettlementLossConditionCodeId = CType(dr("typeofsettlementlossconditioncode_id"), Integer)
            ' Converting a DBNull to String with CType throws, so the dscr column must not be null
            ' when this row is loaded.
            Description = CType(dr("dscr"), String)
            ' CType throws OverflowException for a column value outside 0 to 255, such as 256, and
            ' InvalidCastException for a null column.
            m_Code = CType(dr("code"), Byte)

        End Sub

#End Region

#Region "Class Properties"

        Public Property TypeOfSettlementLossConditionCodeId() As Integer
            Get
                Return m_TypeOfSettlementLossConditionCodeId
            End Get
            Set(ByVal Value As Integer)
                m_TypeOfSettlementLossConditionCodeId = Value
            End Set
        End Property

        Public Property Code As Byte
            Get
                Return m_Code
            End Get
            Set(ByVal Value As Byte)
                m_Code = Value
            End Set
        End Property

#End Region

    End Class
End Namespace
