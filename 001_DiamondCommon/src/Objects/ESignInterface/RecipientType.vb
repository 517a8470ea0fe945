Imports System.Runtime.Serialization

Namespace Objects.ESignInterface

    ''' <summary>
    ''' Who signs a form electronically. The numbers are those of Enums.ESign.RecipientType
    ''' (policy holder 1, agent, policy holder 2).
    ''' </summary>
    <DataContract(Name:="RecipientTypeEnum")>
    Public Enum RecipientTypeEnum
        <EnumMember(Value:="0")> NA = 0
        <EnumMember(Value:="1")> Insured = 1
        <EnumMember(Value:="2")> Agent = 2
        <EnumMember(Value:="3")> Insured2 = 3
    End Enum

    ''' <summary>
    ''' One e-sign recipient of a policy form (PolicyForm.ESignRecipientTypes).
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RecipientType
        Inherits InsObject

        <DataMember(Name:="RecipientTypeId", EmitDefaultValue:=False)>
        Protected m_RecipientTypeId As RecipientTypeEnum

        Public Property RecipientTypeId As RecipientTypeEnum
            Get
                Return m_RecipientTypeId
            End Get
            Set(value As RecipientTypeEnum)
                SetFieldValue(m_RecipientTypeId, value, "RecipientTypeId")
            End Set
        End Property
    End Class

End Namespace
