Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Accounting
Imports Diamond.Common.Objects.Operations

Namespace AdministrationService.SaveLOB
    ''' <summary>
    ''' The RequestData for SaveLOB request
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.Accounting.CompanyStateLob))>
    Public Class RequestData

        Inherits RequestDataBase

#Region "Member Variables"

        ''' <summary>
        ''' This member goes on the wire as "Company", not "LOB", so renaming the field or property
        ''' leaves the message unchanged, but changing Name breaks existing callers. A Nothing value
        ''' is left out of the message.
        ''' </summary>
        <DataMember(Name:="Company", EmitDefaultValue:=False)> Private m_LOB As Global.Diamond.Common.Objects.Accounting.CompanyStateLob
#End Region


        ''' <summary>
        ''' The serializer reads and writes m_LOB directly, so code added to this setter does not
        ''' run when a request is deserialized.
        ''' </summary>
        Public Property LOB() As Global.Diamond.Common.Objects.Accounting.CompanyStateLob
            Get
                Return m_LOB
            End Get
            Set(ByVal Value As Global.Diamond.Common.Objects.Accounting.CompanyStateLob)
                m_LOB = Value

            End Set
        End Property
        ''' <summary>
        ''' Initializes a new instance of RequestData
        ''' </summary>
        Public Sub New()

        End Sub

    End Class
    ''' <summary>
    ''' The ResponseData for SaveLOB response
    ''' </summary>
    <DataContract()>
    Public Class ResponseData

        Inherits ResponseDataBase

#Region "Member Variables"

        ''' <summary>
        ''' With EmitDefaultValue off, False is never written, so a failed save and an absent flag
        ''' both read back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        ''' <summary>
        ''' A CompanyID of 0 is omitted and reads back as 0 on the receiving side.
        ''' </summary>
        <DataMember(Name:="CompanyID", EmitDefaultValue:=False)> Private m_CompanyID As Integer

#End Region

#Region "Public Properties"

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

        Public Property CompanyID() As Integer
            Get
                Return m_CompanyID
            End Get
            Set(ByVal Value As Integer)
                m_CompanyID = Value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Request for SaveLOB to save/update an LOB
    ''' </summary>
    <MessageContract(WrapperName:="SaveLOB.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Initializes a new instance of Request
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

    ''' <summary>
    ''' Response from the SaveLOB to save/update an LOB
    ''' </summary>
    <MessageContract(WrapperName:="SaveLOB.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Initializes a new instance of Response
        ''' </summary>
        Public Sub New()

        End Sub

    End Class

End Namespace
