' Defines the WCF message pair for saving one Medicare responsible reporting entity code
' configuration. The request carries the whole configuration object and the response carries a
' Success flag. Request and Response bind these to RequestBase and ResponseBase under the
' operation's wrapper names. Its members match the Delete operation's contract one for one; only
' the namespace and wrapper names differ.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.SaveMedicareResponsibleReportingEntityCodeConfig
    ''' <summary>
    ''' SaveMedicareResponsibleReportingEntityCodeConfig Request Data
    ''' </summary>
    <DataContract(),
    KnownType(GetType(MedicareResponsibleReportingEntityCodeConfig))>
    Public Class RequestData
        Inherits RequestDataBase


#Region " Data Members "

        ''' <summary>
        ''' A Nothing configuration is omitted from the message, so the service receives Nothing
        ''' rather than an empty object.
        ''' </summary>
        <DataMember(Name:="MedicareResponsibleReportingEntityCodeConfig", EmitDefaultValue:=False)>
        Private m_MedicareResponsibleReportingEntityCodeConfig As MedicareResponsibleReportingEntityCodeConfig

#End Region

#Region " Public Properties "

        Public Property MedicareResponsibleReportingEntityCodeConfig() As MedicareResponsibleReportingEntityCodeConfig
            Get
                Return Me.m_MedicareResponsibleReportingEntityCodeConfig
            End Get
            Set(ByVal value As MedicareResponsibleReportingEntityCodeConfig)
                Me.m_MedicareResponsibleReportingEntityCodeConfig = value
            End Set
        End Property

#End Region

#Region " Construction/Destruction "

        Public Sub New()
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' SaveMedicareResponsibleReportingEntityCodeConfig Response Data
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        ''' <summary>
        ''' A False result is not serialized. The client therefore reads False both on a reported
        ''' failure and when the service never set the flag.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

#Region " Public Properties "

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal value As Boolean)
                Me.m_Success = value
            End Set
        End Property

#End Region

#Region " Construction/Destruction "

        Public Sub New()
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Request for SaveMedicareResponsibleReportingEntityCodeConfig.
    ''' </summary>
    <MessageContract(WrapperName:="SaveMedicareResponsibleReportingEntityCodeConfig.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' Response for SaveMedicareResponsibleReportingEntityCodeConfig.
    ''' </summary>
    <MessageContract(WrapperName:="SaveMedicareResponsibleReportingEntityCodeConfig.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
