' Sends an EmailTemplate to be saved and gets back a Success flag. RequestData carries the
' template and registers EmailTemplate as a known type. Both payload classes declare the three
' serializer callbacks with empty bodies, so values cross the wire as set. Request and Response
' wrap the payloads under operation-named wrappers.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Printing

Namespace PrintingService.SaveEmailTemplate

    <DataContract(), KnownType(GetType(EmailTemplate))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing template is omitted and deserializes as Nothing, so the receiving side gets no
        ''' template rather than an empty one.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="EmailTemplate")>
        Private m_EmailTemplate As EmailTemplate

        Public Property EmailTemplate As EmailTemplate
            Get
                Return Me.m_EmailTemplate
            End Get
            Set(ByVal value As EmailTemplate)
                Me.m_EmailTemplate = value
            End Set
        End Property

#Region " Serialization Events "

        ''' <summary>
        ''' The serializer runs these before writing, after writing and after reading. All three are
        ''' empty.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted, and an absent Success reads as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

#Region " Serialization Events "

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="SaveEmailTemplate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub
    End Class

    <MessageContract(WrapperName:="SaveEmailTemplate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub
    End Class

End Namespace
