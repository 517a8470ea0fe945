' Messages for loading hurricane zip codes by HurricaneBlackoutId and StateId. The response
' returns them as an InsCollection of HurricaneBlackoutZipCodes under the element name
' HurricaneZipCodes. Serializer callbacks are declared for before writing, after writing and after
' reading.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService
Namespace LoadZipCodes

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue False drops a 0 id from the message. The service then receives 0 for
        ''' both unset and explicitly zero values.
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

        ''' <summary>
        ''' Same rule as HurricaneBlackoutId: a StateId of 0 is not serialized.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Integer

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                m_StateId = value
            End Set
        End Property
    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(HurricaneBlackoutZipCodes))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The element name HurricaneZipCodes differs from the type name. It must match what the
        ''' other side expects for the collection to round-trip.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="HurricaneZipCodes", EmitDefaultValue:=False)>
        Private m_HurricaneZipCodes As InsCollection(Of HurricaneBlackoutZipCodes)

        ''' <summary>
        ''' There is no lazy creation here, so the value is Nothing when not set.
        ''' </summary>
        Public Property HurricaneZipCodes As InsCollection(Of HurricaneBlackoutZipCodes)
            Get
                Return m_HurricaneZipCodes
            End Get
            Set(value As InsCollection(Of HurricaneBlackoutZipCodes))
                m_HurricaneZipCodes = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer finds this by the OnSerializing attribute, not by its name. It calls it
        ''' with the current StreamingContext before writing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadZipCodes.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadZipCodes.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
End Namespace
