' Messages that ask for suggested email addresses and return them as ConfigurationAddressListItem
' entries. The request declares no data members, so it carries only what it inherits; the response
' builds its collection on first read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.SystemEmail

Namespace SystemEmailService.GetSuggestedEmailAddresses

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region " Data Elements "

#End Region

End Class

''' <summary>
''' KnownType lets the serializer read ConfigurationAddressListItem elements in the collection.
''' </summary>
<DataContract(),
 KnownType(GetType(ConfigurationAddressListItem))>
Public Class ResponseData
    Inherits ResponseDataBase

#Region " Data Elements "

    <DataMember(Name:="Addresses", EmitDefaultValue:=False)>
    Private m_Addresses As InsCollection(Of ConfigurationAddressListItem) = Nothing

#End Region

#Region " Property Routines "

    ''' <summary>
    ''' The property has no setter, so entries are added to the collection this getter returns; the
    ''' getter never returns Nothing.
    ''' </summary>
    Public ReadOnly Property Addresses() As InsCollection(Of ConfigurationAddressListItem)
        Get
            If m_Addresses Is Nothing Then
                m_Addresses = New InsCollection(Of ConfigurationAddressListItem)
            End If

            Return m_Addresses
        End Get
    End Property

#End Region

#Region "On Serial OnDeSerial "

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)

    End Sub

#End Region

End Class

<MessageContract(WrapperName:="GetSuggestedEmailAddresses.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class

<MessageContract(WrapperName:="GetSuggestedEmailAddresses.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class

End Namespace
