' Messages for saving a claimant's litigation record. RequestData carries the Litigation object,
' two flags (RemarksChanged and LitigationOpened) and the SaveAttempt value under the member name
' Attempt. ResponseData returns only Success. Request and Response wrap these data classes under
' the SaveLitigation wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims

Namespace ClaimsService.SaveLitigation
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="Litigation", EmitDefaultValue:=False)>
        Private m_Litigation As Diamond.Common.Objects.Claims.Claimant.Litigation
        <DataMember(Name:="RemarksChanged", EmitDefaultValue:=False)>
        Private m_RemarksChanged As Boolean
        <DataMember(Name:="LitigationOpened", EmitDefaultValue:=False)>
        Private m_LitigationOpened As Boolean
        <DataMember(Name:="Attempt", EmitDefaultValue:=False)>
        Private m_Attempt As SaveAttempt
        Public Property Litigation() As Objects.Claims.Claimant.Litigation
            Get
                Return m_Litigation
            End Get
            Set(value As Objects.Claims.Claimant.Litigation)
                m_Litigation = value
            End Set
        End Property

        Public Property RemarksChanged() As Boolean
            Get
                Return m_RemarksChanged
            End Get
            Set(value As Boolean)
                m_RemarksChanged = value
            End Set
        End Property

        Public Property LitigationOpened() As Boolean
            Get
                Return m_LitigationOpened
            End Get
            Set(value As Boolean)
                m_LitigationOpened = value
            End Set
        End Property

        Public Property Attempt() As SaveAttempt
            Get
                Return m_Attempt
            End Get
            Set(value As SaveAttempt)
                m_Attempt = value
            End Set
        End Property
    End Class


    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class
    <MessageContract(WrapperName:="SaveLitigation.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveLitigation.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
