' Messages for saving notify-underwriting detail on a claim. RequestData carries the
' NotifyUnderwriting object along with a claimant number, a feature number and a CreateTask flag.
' ResponseData returns Success. The data classes serialize their private fields, and Request and
' Response wrap them under the SaveNotifyUnderwritingDetail wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ClaimsService.SaveNotifyUnderwritingDetail
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="NotifyUnderwriting", EmitDefaultValue:=False)>
        Private m_NotifyUnderwriting As Objects.Claims.NotifyUnderwriting.NotifyUnderwriting
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer
        <DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
        Private m_FeatureNum As Integer
        <DataMember(Name:="CreateTask", EmitDefaultValue:=False)>
        Private m_CreateTask As Boolean = True

        Public Property NotifyUnderwriting() As Objects.Claims.NotifyUnderwriting.NotifyUnderwriting
            Get
                Return m_NotifyUnderwriting
            End Get
            Set(value As Objects.Claims.NotifyUnderwriting.NotifyUnderwriting)
                m_NotifyUnderwriting = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property FeatureNum() As Integer
            Get
                Return m_FeatureNum
            End Get
            Set(value As Integer)
                m_FeatureNum = value
            End Set
        End Property

        Public Property CreateTask() As Boolean
            Get
                Return m_CreateTask
            End Get
            Set(value As Boolean)
                m_CreateTask = value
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
    <MessageContract(WrapperName:="SaveNotifyUnderwritingDetail.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveNotifyUnderwritingDetail.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
