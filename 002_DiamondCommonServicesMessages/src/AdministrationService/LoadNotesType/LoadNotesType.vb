' Defines the WCF messages for loading notes types. The request carries no fields of its own, and
' the response returns an InsCollection of NotesType, which is registered as a known type. Request
' and Response wrap the data classes through the generic base types.
Namespace AdministrationService.LoadNotesType

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <System.Runtime.Serialization.DataContractAttribute(), _
        System.Runtime.Serialization.KnownTypeAttribute(GetType(Common.Objects.Administration.NotesType))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub

        ''' <summary>
        ''' The field has no initializer and the getter does no lazy creation, so NotesType stays
        ''' Nothing until it is set or received. An omitted member also stays Nothing, so callers
        ''' must check before iterating.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="NotesType", EmitDefaultValue:=False)> _
        Private m_NotesType As Objects.InsCollection(Of Common.Objects.Administration.NotesType)
        Public Property NotesType As Objects.InsCollection(Of Common.Objects.Administration.NotesType)
            Get
                Return m_NotesType
            End Get
            Set(value As Objects.InsCollection(Of Common.Objects.Administration.NotesType))
                m_NotesType = value
            End Set
        End Property

    End Class
    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadNotesType.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadNotesType.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
