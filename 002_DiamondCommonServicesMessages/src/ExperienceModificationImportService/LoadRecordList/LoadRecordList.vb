Namespace ExperienceModificationImportService.LoadRecordList
''' <summary>
''' Request payload holding one import status; the Request message below carries it through
''' RequestBase(Of RequestData).
''' </summary>
<System.Runtime.Serialization.DataContract()> _
Public Class RequestData
    Inherits Diamond.Common.Services.Messages.RequestDataBase

#Region "Private Members"

    ''' <summary>
    ''' The enum member with underlying value 0 is the default. It is not written and deserialises
    ''' as that same member.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="ImportStatus", EmitDefaultValue:=False)> _
    Private m_ImportStatus As Enums.ExperienceModifications.ExperienceModificationImportStatus

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' The property only stores and returns the field with no checks, so any value of the enum type
    ''' is accepted, including numbers that match no named member.
    ''' </summary>
    Public Property ImportStatus() As Enums.ExperienceModifications.ExperienceModificationImportStatus
        Get
            Return m_ImportStatus
        End Get
        Set(ByVal value As Enums.ExperienceModifications.ExperienceModificationImportStatus)
            m_ImportStatus = value
        End Set
    End Property

#End Region

End Class

''' <summary>
''' The KnownType attribute registers RecordListItem with the data contract serializer, so items in
''' Records can be written and read under that contract.
''' </summary>
<System.Runtime.Serialization.DataContract()> _
<System.Runtime.Serialization.KnownType(GetType(Objects.ExperienceModifications.RecordListItem))> _
Public Class ResponseData
    Inherits Diamond.Common.Services.Messages.ResponseDataBase

#Region "Private Members"

    ''' <summary>
    ''' Records has no lazy creation. The getter can return Nothing, and a Nothing list is omitted
    ''' and stays Nothing on receipt.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="Records", EmitDefaultValue:=False)> _
    Private m_Records As Objects.InsCollection(Of Objects.ExperienceModifications.RecordListItem)

#End Region

#Region "Public Properties"

    ''' <summary>
    ''' The property has no checks and no copying logic; whatever collection the caller assigns is
    ''' what gets serialized.
    ''' </summary>
    Public Property Records() As Objects.InsCollection(Of Objects.ExperienceModifications.RecordListItem)
        Get
            Return m_Records
        End Get
        Set(ByVal value As Objects.InsCollection(Of Objects.ExperienceModifications.RecordListItem))
            m_Records = value
        End Set
    End Property

#End Region

#Region "Serialization Methods"
    ''' <summary>
    ''' The serializer calls this before writing the response; as written it changes nothing.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

    End Sub

    ''' <summary>
    ''' The serializer calls this after writing; it leaves the response as it is.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)


    End Sub

    ''' <summary>
    ''' The serializer calls this after reading, and since it creates nothing, a Records list that
    ''' was omitted stays Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

    End Sub
#End Region

End Class

''' <summary>
''' WrapperName fixes the message wrapper element name, so the client and the service must use the
''' same name.
''' </summary>
<System.ServiceModel.MessageContract(WrapperName:="LoadRecordList.Request")> _
Public Class Request
    Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

End Class

''' <summary>
''' The response is wrapped in the same way under its own fixed wrapper name.
''' </summary>
<System.ServiceModel.MessageContract(WrapperName:="LoadRecordList.Response")> _
Public Class Response
    Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

End Class
End Namespace
