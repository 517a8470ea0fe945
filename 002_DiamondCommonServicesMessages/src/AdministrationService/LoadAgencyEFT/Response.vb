' Defines the reply carrying an agency's EFT list items. ResponseData exposes them as AgencyEFTs,
' registers AgencyEftListItem as a known type and declares serialization callbacks. Response wraps
' it as LoadAgencyEFT.Response.
Imports System.Runtime.Serialization

Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadAgencyEFT
    <DataContract(), KnownType(GetType(AgencyEftListItem))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The wire name AgencyEFTs comes from this attribute, so renaming the field or property
        ''' does not change the message.
        ''' </summary>
        <DataMember(Name:="AgencyEFTs", EmitDefaultValue:=False)> _
        Private m_AgencyWorkflowQueuesCollection As InsCollection(Of AgencyEftListItem)

        Public Property AgencyEFTs() As InsCollection(Of AgencyEftListItem)
            Get
                Return Me.m_AgencyWorkflowQueuesCollection
            End Get
            Set(ByVal value As InsCollection(Of AgencyEftListItem))
                Me.m_AgencyWorkflowQueuesCollection = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer finds these three methods by their attributes and calls them before
        ''' writing, after writing and after reading. Their bodies are empty, so they alter nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializingAttribute()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <System.Runtime.Serialization.OnSerializedAttribute()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <System.Runtime.Serialization.OnDeserializedAttribute()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class
    <MessageContract(WrapperName:="LoadAgencyEFT.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
