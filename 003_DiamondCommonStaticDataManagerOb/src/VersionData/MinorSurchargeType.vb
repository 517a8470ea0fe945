Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Carries one integer id for a versioned lookup entry derived from GenericVersionObject. Rows
    ''' reach it through the base constructors, and the override fills the id from the
    ''' "minorsurchargetype_id" column. The field is written under its contract name.
    ''' </summary>
    <Serializable(), DataContractAttribute(Namespace:="http://schemas.example/common/objects/1.0")>
    Public Class MinorSurchargeType
        Inherits GenericVersionObject

#Region "DataMembers"

        ''' <summary>
        ''' Serialized by field; the property is not part of the contract.
        ''' </summary>
        <DataMember(Name:="MinorSurchargeTypeId")> Private m_MinorSurchargeTypeId As Integer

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
        ''' Requires a non-null "minorsurchargetype_id"; otherwise CInt throws.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            ' CInt rounds a Decimal column value half to even, so 2.5 becomes 2 and 3.5 becomes 4.
            Me.MinorSurchargeTypeId = CInt(dr("minorsurchargetype_id"))
        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' The setter does no validation, so 0 and negative ids are stored as given.
        ''' </summary>
        Public Property MinorSurchargeTypeId() As Integer
            Get
                Return m_MinorSurchargeTypeId
            End Get
            Set
                m_MinorSurchargeTypeId = Value
            End Set
        End Property


#End Region


    End Class
End Namespace
