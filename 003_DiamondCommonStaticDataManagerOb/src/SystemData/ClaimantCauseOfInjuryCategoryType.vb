' Represents a claimant cause of injury category type, adding one integer id to the base
' GenericDescriptionSystemObject. The row constructors hand the row to the base, and the override
' below reads the id column into a plain property.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimantCauseOfInjuryCategoryType
        Inherits GenericDescriptionSystemObject

#Region " Class Members "

        <DataMember(Name:="ClaimantCauseOfInjuryCategoryTypeId")> Private m_ClaimantCauseOfInjuryCategoryTypeId As Int32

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
        ''' A DBNull id throws InvalidCastException, and a missing
        ''' claimantcauseofinjurycategorytype_id column throws ArgumentException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            ClaimantCauseOfInjuryCategoryTypeId = CType(dr("claimantcauseofinjurycategorytype_id"), Int32)

        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' ClaimantCauseOfInjuryType reads the same column name into its own category id.
        ''' </summary>
        Public Property ClaimantCauseOfInjuryCategoryTypeId() As Int32
            Get
                Return m_ClaimantCauseOfInjuryCategoryTypeId
            End Get
            Set(ByVal Value As Int32)
                m_ClaimantCauseOfInjuryCategoryTypeId = Value
            End Set
        End Property

#End Region


    End Class
End Namespace
