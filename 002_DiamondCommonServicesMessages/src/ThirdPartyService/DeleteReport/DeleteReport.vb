' Defines the WCF message pair for deleting a third-party report: RequestData identifies the
' report by quote-back GUID, user, transmission and third-party type, and ResponseData returns
' only a success flag. Request and Response attach these payloads to the shared generic base
' message types under wrapper names qualified by the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.DeleteReport

#Region " Request "

    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, Nothing here and 0 in the three integer fields below are
        ''' left out of the serialized message, so a receiver cannot tell an omitted value from a
        ''' sent default.
        ''' </summary>
        <DataMember(Name:="QuoteBack_guid", EmitDefaultValue:=False)> Private m_quoteback_guid As String
        <DataMember(Name:="Users_id", EmitDefaultValue:=False)> Private m_users_id As Integer
        <DataMember(Name:="TransmissionId", EmitDefaultValue:=False)> Private m_TransmissionId As Integer
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> Private m_ThirdPartyTypeId As Integer

        Public Property QuoteBack_guid As String
            Get
                Return m_quoteback_guid
            End Get
            Set(value As String)
                m_quoteback_guid = Value
            End Set
        End Property

        Public Property Users_id As Integer
            Get
                Return m_users_id
            End Get
            Set(value As Integer)
                m_users_id = Value
            End Set
        End Property

        Public Property TransmissionId As Integer
            Get
                Return m_TransmissionId
            End Get
            Set(value As Integer)
                m_TransmissionId = Value
            End Set
        End Property

        Public Property ThirdPartyTypeId As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(value As Integer)
                m_ThirdPartyTypeId = Value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Runs before writing: a blank value such as String.Empty becomes Nothing, so
            ' EmitDefaultValue drops the element instead of sending an empty or whitespace string.
            If String.IsNullOrWhiteSpace(m_quoteback_guid) Then m_quoteback_guid = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Runs after writing and restores String.Empty, so the sender's object is not left
            ' holding Nothing; a whitespace-only value therefore reads as String.Empty afterwards.
            If m_quoteback_guid Is Nothing Then m_quoteback_guid = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A message that omitted QuoteBack_guid leaves the field Nothing after reading; this
            ' converts it to String.Empty so callers get a non-null string.
            If m_quoteback_guid Is Nothing Then m_quoteback_guid = String.Empty
        End Sub

    End Class

    <MessageContract(WrapperName:="DeleteReport.Request")>
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of DeleteReport.RequestData)

    End Class

#End Region

#Region " Response "

    <DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' False is the default and is not written, so a False result travels as an absent element
        ''' and reads back as False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(value As Boolean)
                m_OperationSuccessful = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="DeleteReport.Response")>
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of DeleteReport.ResponseData)

    End Class

#End Region

End Namespace
