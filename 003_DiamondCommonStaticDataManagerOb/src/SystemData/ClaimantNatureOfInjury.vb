' Represents a claimant nature of injury on top of GenericDescriptionSystemObject, holding its own
' id and the id of its category. The row constructors pass the row to the base, and the override
' below fills both ids through properties that write their fields directly.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimantNatureOfInjury
        Inherits GenericDescriptionSystemObject

#Region " Class Members "

        <DataMember(Name:="ClaimantNatureOfInjuryId")> Private m_ClaimantNatureOfInjuryId As Int32
        <DataMember(Name:="ClaimantNatureOfInjuryCategoryId")> Private m_ClaimantNatureOfInjuryCategoryId As Int32

#End Region

#Region " Constructor "

        Public Sub New()
            MyBase.new()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.new(drv.Row)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub

#End Region

#Region " Method: LoadObjectSpecificFromDataRow "

        ''' <summary>
        ''' Reads the injury id first, so if InvalidCastException is thrown on a DBNull category
        ''' column, the injury id is already set.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            ClaimantNatureOfInjuryId = CType(dr("claimantnatureofinjury_id"), Int32)
            ClaimantNatureOfInjuryCategoryId = CType(dr("claimantnatureofinjurycategory_id"), Int32)

        End Sub

#End Region

#Region " Public Properties "

        Public Property ClaimantNatureOfInjuryId() As Int32
            Get
                Return m_ClaimantNatureOfInjuryId
            End Get
            Set(ByVal Value As Int32)
                m_ClaimantNatureOfInjuryId = Value
            End Set
        End Property

        ''' <summary>
        ''' Read from claimantnatureofinjurycategory_id, the column that
        ''' ClaimantNatureOfInjuryCategory loads as its own id.
        ''' </summary>
        Public Property ClaimantNatureOfInjuryCategoryId() As Int32
            Get
                Return m_ClaimantNatureOfInjuryCategoryId
            End Get
            Set(ByVal Value As Int32)
                m_ClaimantNatureOfInjuryCategoryId = Value
            End Set
        End Property

#End Region


    End Class
End Namespace
