' Represents a claimant nature of injury category, adding one integer id to
' GenericDescriptionSystemObject. The row constructors pass the row to the base, and the override
' below reads the id into a property that assigns its field directly.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimantNatureOfInjuryCategory
        Inherits GenericDescriptionSystemObject

#Region " Class Members "

        <DataMember(Name:="ClaimantNatureOfInjuryCategoryId")> Private m_ClaimantNatureOfInjuryCategoryId As Int32

#End Region

#Region " Constructor "

        Public Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' A Nothing view fails when Row is read.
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
        ''' A DBNull id throws InvalidCastException, and a missing column throws ArgumentException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            ClaimantNatureOfInjuryCategoryId = CType(dr("claimantnatureofinjurycategory_id"), Int32)

        End Sub

#End Region

#Region " Public Properties "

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
