' Defines the messages for adding journal entries: the request carries a collection of
' GeneralLedgerVendorEntryDetail items and the response reports a Success flag. Request and
' Response wrap these data classes through the generic message base classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Accounting
Namespace ThirdPartyService.NetsuiteAddJournalEntries
<DataContract, KnownType(GetType(GeneralLedgerEntry))>
Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' The getter creates this collection lazily, so callers can add entries without first
    ''' assigning one, and a missing or Nothing collection reads back as empty.
    ''' </summary>
    <DataMember(Name:="GeneralLedgerVendorEntries", EmitDefaultValue:=False)> Private m_GeneralLedgerVendorEntries As InsCollection(Of GeneralLedgerVendorEntryDetail)

    Property GeneralLedgerVendorEntries() As InsCollection(Of GeneralLedgerVendorEntryDetail)
        Get
            If m_GeneralLedgerVendorEntries Is Nothing Then
                m_GeneralLedgerVendorEntries = New InsCollection(Of GeneralLedgerVendorEntryDetail)
            End If
            Return m_GeneralLedgerVendorEntries
        End Get
        Set
            m_GeneralLedgerVendorEntries = Value
        End Set
    End Property
End Class

<DataContract>
Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' This flag is omitted from the message when False and reads as False when absent, so only
    ''' True is ever sent explicitly.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

    Property Success() As Boolean
        Get
            Return m_Success
        End Get
        Set
            m_Success = Value
        End Set
    End Property

    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

    End Sub

End Class


''' <summary>
''' Public request object for NetsuiteAddJournalEntries
''' </summary>
<MessageContract(WrapperName:="NetsuiteAddJournalEntries.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)

End Class
''' <summary>
''' The wrapper names on this response and on the request identify the message body elements to
''' callers.
''' </summary>
<MessageContract(WrapperName:="NetsuiteAddJournalEntries.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
