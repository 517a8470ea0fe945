' Represents a claimant injured body part category, adding one integer id to
' GenericDescriptionSystemObject. The row constructors pass the row to the base, and the override
' below copies the id column into a property that sets its field directly.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimantInjuredBodyPartCategory
        Inherits GenericDescriptionSystemObject

#Region " Class Members "

        <DataMember(Name:="ClaimantInjuredBodyPartCategoryId")> Private m_ClaimantInjuredBodyPartCategoryId As Int32

#End Region

#Region " Constructor "

        Public Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Unwraps the view to its row; a Nothing view fails here.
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
        ''' CType throws InvalidCastException on a DBNull id, and the DataRow indexer throws
        ''' ArgumentException if the column is absent.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            ClaimantInjuredBodyPartCategoryId = CType(dr("claimantinjuredbodypartcategory_id"), Int32)

        End Sub

#End Region

#Region " Public Properties "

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
