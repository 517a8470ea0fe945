' Defines a load call with an empty request whose response returns a collection of BankAccount
' objects under the element name LoadAllBankLockboxAddressLnk. The request carries only what its
' base class carries. The response getter supplies an empty collection on demand, so callers can
' loop over the result without a Nothing check.
Option Strict On
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects


Namespace AdministrationService.LoadAllBankLockboxAddressLnk

#Region " Request Data "
    ''' <summary>
    ''' Defines the data required for a LoadAllBankLockboxAddressLnk object
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

    End Class

#End Region


#Region " Response Data "
    ''' <summary>
    ''' Defines the data returned by the service
    ''' </summary>
    ''' <remarks></remarks>
    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Administration.BankAccount))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase
        <DataMember(EmitDefaultValue:=False, Name:="LoadAllBankLockboxAddressLnk")>
        Private m_LoadAllBankLockboxAddressLnk As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.BankAccount)

        Public Property LoadAllBankLockboxAddressLnk() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.BankAccount)
            Get
                ' Creates an empty collection when the field is Nothing, as it is on a fresh
                ' object or after a message that left the element out; reading the property on the
                ' sending side therefore changes the wire output from no element to an empty one.
                If m_LoadAllBankLockboxAddressLnk Is Nothing Then
                    m_LoadAllBankLockboxAddressLnk = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.BankAccount)
                End If
                Return Me.m_LoadAllBankLockboxAddressLnk
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Administration.BankAccount))
                Me.m_LoadAllBankLockboxAddressLnk = value
            End Set
        End Property

        ''' <summary>
        ''' Hooks the serializer calls before writing, after writing and after reading; all are
        ''' empty, and logic added here would run on every transfer of this response.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

    End Class

#End Region


#Region " Messages "

    ''' <summary>
    ''' Define the normal request
    ''' </summary>
    <MessageContract(WrapperName:="LoadAllBankLockboxAddressLnk.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAllBankLockboxAddressLnk.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
