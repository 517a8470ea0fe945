' Defines the ValidateLossNoticeAircraftAppraisal message pair: the request carries a SaveAttempt
' value and an LnAircraftAppraisal object, and the response returns a single Success flag. Every
' member is a plain field-backed property with no normalization hooks, so values travel exactly as
' set, except that defaults are omitted.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.ValidateLossNoticeAircraftAppraisal

#Region "Request Data"

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Left at its type's default, this member is omitted, and the receiver reads that same
        ''' default.
        ''' </summary>
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)>
        Private m_SaveAttempt As SaveAttempt

        <DataMember(Name:="LnAircraftAppraisal", EmitDefaultValue:=False)>
        Private m_LnAircraftAppraisal As LnAircraftAppraisal

        Public Property SaveAttempt As SaveAttempt
            Get
                Return m_SaveAttempt
            End Get
            Set(ByVal Value As SaveAttempt)
                m_SaveAttempt = Value
            End Set
        End Property

        Public Property LnAircraftAppraisal As LnAircraftAppraisal
            Get
                Return m_LnAircraftAppraisal
            End Get
            Set(ByVal Value As LnAircraftAppraisal)
                m_LnAircraftAppraisal = Value
            End Set
        End Property

    End Class

#End Region

#Region "Response Data"

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, so a receiver reads False both when the sender set False and when
        ''' the member was absent.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

    End Class

#End Region

#Region "Request and Response"

    <MessageContract(WrapperName:="ValidateLossNoticeAircraftAppraisal.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ValidateLossNoticeAircraftAppraisal.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

#End Region

End Namespace
