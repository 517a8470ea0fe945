Option Strict On
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine.Common.Attributes
Imports Ralrolor.RuleEngine.Common.Models
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Personnel
    ''' <summary>
    '''Represent the connection between a claim and a personnel
    ''' </summary>
    <Serializable(), DataContract(Name:="ClaimPersonnelClaimAssignmentLink", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("connection_company", "ClaimPersonnelClaimAssignmentLink", "", "claimassignment_id", "claimpersonnel_id")> _
    Public Class ClaimPersonnelClaimAssignmentLink
        Inherits InsObject

#Region " Column Mappings "

        'CLAIMPERSONNELCLAIMASSIGNMENTS Claim Assignment Id
        <DataMember(Name:="ClaimAssignmentId", EmitDefaultValue:=False), DataField("claimassignment_id")> _
        Protected m_ClaimAssignmentId As Integer

        'CLAIMPERSONNELCLAIMASSIGNMENTS personnel id
        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False), DataField("claimpersonnel_id")> _
        Protected m_ClaimPersonnelId As Integer

#End Region


#Region " Public Properties "

        ''' Claim Assignment Id 
        '''<alias>ClaimAssignmentId</alias>
        Public Property ClaimAssignmentId As Integer
            Get
                ' Zero is the Integer default and, with EmitDefaultValue False, is not sent. A
                ' link deserialized without this member has ClaimAssignmentId 0.
                Return m_ClaimAssignmentId
            End Get
            Set(value As Integer)
                ' The DataTable attribute on the class names claimassignment_id and
                ' claimpersonnel_id. Keep these DataField names in step with it.
                SetFieldValue(Of Integer)(m_ClaimAssignmentId, value, "ClaimAssignmentId", True)
            End Set
        End Property

        ''' Claim Personnel Id
        '''<alias>ClaimPersonnelId</alias>
        Public Property ClaimPersonnelId As Integer
            Get
                ' Same rule as ClaimAssignmentId: a zero id is left out of the serialized output
                ' and arrives as 0.
                Return m_ClaimPersonnelId
            End Get
            Set(value As Integer)
                ' With no string members, the serializing subs have nothing to normalize and are
                ' left empty.
                SetFieldValue(Of Integer)(m_ClaimPersonnelId, value, "ClaimPersonnelId", True)
            End Set
        End Property

#End Region

#Region "Serializing Subs"
        ' Used to set any member variables that cannot be serialized to default values and convert any values reference types to value type defaults
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)


        End Sub

        ' Used to reset to original values after serialization
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)


        End Sub

        ' Used to clean up state after deserialization
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        End Sub

#End Region

    End Class
End Namespace
