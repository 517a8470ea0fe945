' Defines a request that adds no members to its base and a response carrying a collection of
' AgencyEftListItem objects, each wrapped as a named message.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy.Agency
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadEFTTransactionType

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    ''' <summary>
    ''' KnownType is given as a separate attribute here, with the same effect as listing it inside
    ''' the DataContract attribute list.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(AgencyEftListItem))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The wire name is the singular EftListItem although it holds a collection, and clients
        ''' must use this exact name to read the items.
        ''' </summary>
        <DataMember(Name:="EftListItem", EmitDefaultValue:=False)>
        Private m_EftListItem As InsCollection(Of AgencyEftListItem)

        Public Property EftListItem() As InsCollection(Of AgencyEftListItem)
            Get
                Return m_EftListItem
            End Get
            Set(ByVal value As InsCollection(Of AgencyEftListItem))
                m_EftListItem = value
            End Set
        End Property


#Region "Serialization"
        ''' <summary>
        ''' Empty callbacks invoked before and after writing and after reading, so they add no
        ''' processing.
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

    <MessageContract(WrapperName:="LoadEFTTransactionType.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadEFTTransactionType.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
