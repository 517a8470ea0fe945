Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Holds a single integer id for a versioned lookup entry on top of GenericVersionObject. It is
    ''' built empty, or from a DataRow or DataRowView passed to the base. The override reads the id
    ''' from a lowercase underscored column name, which differs from the serialized contract name,
    ''' and stores it through the property.
    ''' </summary>
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MobileHomeFoundationConstructionType
        Inherits GenericVersionObject

#Region "DataMembers"

        ''' <summary>
        ''' The serialized name "MobileHomeFoundationConstructionTypeId" is the contract; changing
        ''' it breaks clients.
        ''' </summary>
        <DataMember(Name:="MobileHomeFoundationConstructionTypeId")> Private m_MobileHomeFoundationConstructionTypeId As Integer

#End Region

#Region "Constructors"


        Public Sub New()
        End Sub

        Public Sub New(drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Requires a non-null id column; a missing column or DBNull throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            ' A Long column value above Integer.MaxValue, for example 3000000000, makes CInt throw
            ' OverflowException rather than truncate.
            Me.MobileHomeFoundationConstructionTypeId = CInt(dr("mobilehomefoundationconstructiontype_id"))
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' The setter accepts any Integer without checks.
        ''' </summary>
        Public Property MobileHomeFoundationConstructionTypeId() As Integer
            Get
                Return m_MobileHomeFoundationConstructionTypeId
            End Get
            Set
                m_MobileHomeFoundationConstructionTypeId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
