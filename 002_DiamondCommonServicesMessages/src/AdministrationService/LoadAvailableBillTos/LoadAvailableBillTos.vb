' Defines messages that send a bill method version id and return a collection of BillToVersion
' objects, with empty serialization callbacks on the response payload.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadAvailableBillTos

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not written, so the receiver reads 0 whether the client set it to 0 or
        ''' left it unset.
        ''' </summary>
        <DataMember(Name:="BillMethodVersionID", EmitDefaultValue:=False)>
        Private m_BillMethodVersionID As Integer

        Public Property BillMethodVersionID() As Integer
            Get
                Return m_BillMethodVersionID
            End Get
            Set(ByVal value As Integer)
                m_BillMethodVersionID = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Registers BillToVersion as a known type for reading the AvailableBillTos items.
    ''' </summary>
    <DataContract(), KnownType(GetType(BillToVersion))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With no initializer, this stays Nothing until set. A Nothing value is omitted, while an
        ''' empty collection is written as an empty element.
        ''' </summary>
        <DataMember(Name:="AvailableBillTos", EmitDefaultValue:=False)>
        Private m_AvailableBillTos As InsCollection(Of BillToVersion)

        Public Property AvailableBillTos() As InsCollection(Of BillToVersion)
            Get
                Return m_AvailableBillTos
            End Get
            Set(ByVal value As InsCollection(Of BillToVersion))
                m_AvailableBillTos = value
            End Set
        End Property


#Region "Serialization"
        ''' <summary>
        ''' The serializer runs these hooks around writing and after reading. With empty bodies they
        ''' leave the payload as it is.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region

    End Class

    <MessageContract(WrapperName:="LoadAvailableBillTos.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAvailableBillTos.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
