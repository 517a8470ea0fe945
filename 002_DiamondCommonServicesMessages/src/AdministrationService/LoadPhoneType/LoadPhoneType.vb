' Declares the messages for loading phone types together with the PhoneType data contract they
' return. The request has no fields and the response holds an InsCollection of PhoneType.
' PhoneType serializes its private fields directly and uses serialization callbacks so that a
' blank Description is left off the wire but reads as String.Empty in memory on both sides.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadPhoneType

    <DataContract()> Public Class RequestData : Inherits RequestDataBase

    End Class

    <KnownType(GetType(PhoneType))> <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A constructed response starts with an empty collection. Deserialization skips this
        ''' initializer, so an absent member arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="PhoneTypes", EmitDefaultValue:=False)> Public Property PhoneTypes As New InsCollection(Of PhoneType)()

    End Class

    <DataContract()> Public Class PhoneType
        Inherits InsObject
        ''' <summary>
        ''' The DataMember attributes sit on the fields, not the properties, so the serializer reads
        ''' and writes these fields directly and bypasses the property accessors.
        ''' </summary>
        <DataMember(Name:="TypeId", EmitDefaultValue:=False)> Private m_TypeId As Integer
        <DataMember(Name:="Description", EmitDefaultValue:=False)> Private m_Description As String

        Public Property TypeId As Integer
            Get
                Return m_TypeId
            End Get
            Set(value As Integer)
                m_TypeId = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                m_Description = value
            End Set
        End Property

        ''' <summary>
        ''' Runs before writing. A Description that is Nothing, empty or whitespace becomes Nothing,
        ''' so EmitDefaultValue False drops it; for example, "  " is sent with no Description
        ''' element.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Runs after writing and turns the Nothing set above into String.Empty, so the
            ' sender's object is not left holding Nothing. The original "  " is not restored and
            ' now reads as String.Empty.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A Description absent from the message deserializes as Nothing and is normalized here
            ' to String.Empty. The receiver therefore sees the same empty string the sender kept.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadPhoneType.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadPhoneType.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
