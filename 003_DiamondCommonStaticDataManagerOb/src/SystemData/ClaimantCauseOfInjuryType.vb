' Represents a claimant cause of injury type on top of GenericDescriptionSystemObject, holding its
' own id, the id of its category and an integer Code. The row constructors pass the row to the
' base, and LoadObjectSpecificFromDataRow reads the two id columns into properties. Every property
' here assigns its field directly.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimantCauseOfInjuryType
        Inherits GenericDescriptionSystemObject

#Region " Class Members "

        <DataMember(Name:="ClaimantCauseOfInjuryTypeId")> Private m_ClaimantCauseOfInjuryTypeId As Int32
        <DataMember(Name:="ClaimantCauseOfInjuryCategoryTypeId")> Private m_ClaimantCauseOfInjuryCategoryTypeId As Int32
        <DataMember(Name:="Code")> Private m_Code As Int32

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
        ''' Reads the type id before the category id, so if InvalidCastException is thrown on a
        ''' DBNull category, the type id is already set.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            ClaimantCauseOfInjuryTypeId = CType(dr("claimantcauseofinjurytype_id"), Int32)
            ClaimantCauseOfInjuryCategoryTypeId = CType(dr("claimantcauseofinjurycategorytype_id"), Int32)

        End Sub

#End Region

#Region " Public Properties "

        Public Property ClaimantCauseOfInjuryTypeId() As Int32
            Get
                Return m_ClaimantCauseOfInjuryTypeId
            End Get
            Set(ByVal Value As Int32)
                m_ClaimantCauseOfInjuryTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' Filled from claimantcauseofinjurycategorytype_id, the same column that
        ''' ClaimantCauseOfInjuryCategoryType uses for its own id.
        ''' </summary>
        Public Property ClaimantCauseOfInjuryCategoryTypeId() As Int32
            Get
                Return m_ClaimantCauseOfInjuryCategoryTypeId
            End Get
            Set(ByVal Value As Int32)
                m_ClaimantCauseOfInjuryCategoryTypeId = Value
            End Set
        End Property

        ''' <summary>
        ''' A plain property over the field that is serialized under the name Code.
        ''' </summary>
        Public Property Code() As Int32
            Get
                Return m_Code
            End Get
            Set(ByVal Value As Int32)
                m_Code = Value
            End Set
        End Property

#End Region


    End Class
End Namespace
