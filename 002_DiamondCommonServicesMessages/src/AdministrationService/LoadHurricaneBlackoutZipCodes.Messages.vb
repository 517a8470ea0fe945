' Messages for loading the zip codes attached to one hurricane blackout, chosen by
' HurricaneBlackoutId. The response returns an InsCollection of HurricaneBlackoutZipCodes. It has
' serializer callbacks for before writing, after writing and after reading.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService
Namespace LoadHurricaneBlackoutZipCodes

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not written, because EmitDefaultValue is False and 0 is the Integer
        ''' default.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="HurricaneBlackoutId", EmitDefaultValue:=False)>
        Private m_HurricaneBlackoutId As Integer

        Public Property HurricaneBlackoutId As Integer
            Get
                Return m_HurricaneBlackoutId
            End Get
            Set(value As Integer)
                m_HurricaneBlackoutId = value
            End Set
        End Property
    End Class
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(HurricaneBlackoutZipCodes))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMember(Name:="HurricaneBlackoutZipCodes", EmitDefaultValue:=False)>
        Private m_HurricaneBlackoutZipCodes As InsCollection(Of HurricaneBlackoutZipCodes)

        ''' <summary>
        ''' Returns the field without creating a collection. Callers must handle Nothing when no zip
        ''' codes were set or none arrived in the message.
        ''' </summary>
        Public Property HurricaneBlackoutZipCodes As InsCollection(Of HurricaneBlackoutZipCodes)
            Get
                Return m_HurricaneBlackoutZipCodes
            End Get
            Set(value As InsCollection(Of HurricaneBlackoutZipCodes))
                m_HurricaneBlackoutZipCodes = value
            End Set
        End Property

        ''' <summary>
        ''' Invoked by the data contract serializer through the OnSerializing attribute, before this
        ''' object's members are written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub

        ''' <summary>
        ''' Invoked after all members have been read into the fields, before the object is handed to
        ''' the caller.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadHurricaneBlackoutZipCodes.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadHurricaneBlackoutZipCodes.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
End Namespace
