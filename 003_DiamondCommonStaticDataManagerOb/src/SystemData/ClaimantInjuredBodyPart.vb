' Represents a claimant injured body part on top of GenericDescriptionSystemObject, holding its
' own id and the id of its category. The row constructors pass the row to the base, and the
' override below fills both ids through properties that assign their fields directly.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimantInjuredBodyPart
        Inherits GenericDescriptionSystemObject

#Region " Class Members "

        <DataMember(Name:="ClaimantInjuredBodyPartId")> Private m_ClaimantInjuredBodyPartId As Int32
        <DataMember(Name:="ClaimantInjuredBodyPartCategoryId")> Private m_ClaimantInjuredBodyPartCategoryId As Int32

#End Region

#Region " Constructor "

        Public Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' A Nothing view fails on its Row property before the base constructor runs.
        ''' </summary>
        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub

#End Region

#Region " Method: LoadObjectSpecificFromDataRow "

        ''' <summary>
        ''' A DBNull or missing column throws. If the category read fails, the part id has already
        ''' been set.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            ClaimantInjuredBodyPartId = CType(dr("claimantinjuredbodypart_id"), Int32)
            ClaimantInjuredBodyPartCategoryId = CType(dr("claimantinjuredbodypartcategory_id"), Int32)

        End Sub

#End Region

#Region " Public Properties "

        Public Property ClaimantInjuredBodyPartId() As Int32
            Get
                Return m_ClaimantInjuredBodyPartId
            End Get
            Set(ByVal Value As Int32)
                m_ClaimantInjuredBodyPartId = Value
            End Set
        End Property

        ''' <summary>
        ''' Uses the column name claimantinjuredbodypartcategory_id, the same one
        ''' ClaimantInjuredBodyPartCategory reads into its own id.
        ''' </summary>
        Public Property ClaimantInjuredBodyPartCategoryId() As Int32
            Get
                Return m_ClaimantInjuredBodyPartCategoryId
            End Get
            Set(ByVal Value As Int32)
                m_ClaimantInjuredBodyPartCategoryId = Value
            End Set
        End Property

#End Region


    End Class
End Namespace
