' Defines the message contracts for ValidateVehicleForDMV. The request carries the insurer,
' policy, vehicle and owner details to be checked. The response returns a code, a description and
' a success flag. Every data member omits its default value, so Nothing strings, a zero-valued
' Date and a False flag never appear in the XML. On receipt, each of these comes back as Nothing,
' Date.MinValue or False. Request and Response wrap the data classes in named message envelopes
' through the generic bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DMVService.ValidateVehicleForDMV

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An empty string is still emitted here, because only Nothing counts as the default for a
        ''' String member.
        ''' </summary>
        <DataMember(Name:="NAIC", EmitDefaultValue:=False)>
        Private m_NAIC As String

        <DataMember(Name:="State", EmitDefaultValue:=False)>
        Private m_State As String

        ''' <summary>
        ''' Date is a value type whose default is Date.MinValue. An unset ConfirmationDate is
        ''' therefore left out, and the receiver sees Date.MinValue, not Nothing.
        ''' </summary>
        <DataMember(Name:="ConfirmationDate", EmitDefaultValue:=False)>
        Private m_ConfirmationDate As Date

        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String

        <DataMember(Name:="VIN", EmitDefaultValue:=False)>
        Private m_VIN As String


        ''' <summary>
        ''' OwnersName, OwnersDLN and OwnersFEIN are independent optional strings, and nothing in
        ''' this class requires any one of them to be set.
        ''' </summary>
        <DataMember(Name:="OwnersName", EmitDefaultValue:=False)>
        Private m_OwnersName As String

        <DataMember(Name:="OwnersDLN", EmitDefaultValue:=False)>
        Private m_OwnersDLN As String

        <DataMember(Name:="OwnersFEIN", EmitDefaultValue:=False)>
        Private m_OwnersFEIN As String


        ''' <summary>
        ''' OrganizationName and ReasonCode follow the same rule as the other strings: they are
        ''' omitted when Nothing and preserved as sent otherwise.
        ''' </summary>
        <DataMember(Name:="OrganizationName", EmitDefaultValue:=False)>
        Private m_OrganizationName As String

        <DataMember(Name:="ReasonCode", EmitDefaultValue:=False)>
        Private m_ReasonCode As String


        Public Property NAIC As String
            Get
                Return m_NAIC
            End Get
            Set(ByVal value As String)
                m_NAIC = value
            End Set
        End Property

        Public Property State As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                m_State = value
            End Set
        End Property

        Public Property ConfirmationDate As Date
            Get
                Return m_ConfirmationDate
            End Get
            Set(ByVal value As Date)
                m_ConfirmationDate = value
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                m_PolicyNumber = value
            End Set
        End Property

        Public Property VIN As String
            Get
                Return m_VIN
            End Get
            Set(ByVal value As String)
                m_VIN = value
            End Set
        End Property

        Public Property OwnersName As String
            Get
                Return m_OwnersName
            End Get
            Set(ByVal value As String)
                m_OwnersName = value
            End Set
        End Property

        Public Property OwnersDLN As String
            Get
                Return m_OwnersDLN
            End Get
            Set(ByVal value As String)
                m_OwnersDLN = value
            End Set
        End Property

        Public Property OwnersFEIN As String
            Get
                Return m_OwnersFEIN
            End Get
            Set(ByVal value As String)
                m_OwnersFEIN = value
            End Set
        End Property

        Public Property OrganizationName As String
            Get
                Return m_OrganizationName
            End Get
            Set(ByVal value As String)
                m_OrganizationName = value
            End Set
        End Property

        Public Property ReasonCode As String
            Get
                Return m_ReasonCode
            End Get
            Set(ByVal value As String)
                m_ReasonCode = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Code and Description are returned as plain text. This class gives them no format and
        ''' does not check them against Success.
        ''' </summary>
        <DataMember(Name:="Code", EmitDefaultValue:=False)>
        Private m_Code As String

        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Private m_Description As String

        ''' <summary>
        ''' A False result is not written at all. A receiver that finds no Success element reads
        ''' False, which is the same as an explicit failure.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean


        Public Property Code As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                m_Code = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper names set the outer element names of the SOAP body for this operation's request
    ''' and reply.
    ''' </summary>
    <MessageContract(WrapperName:="ValidateVehicleForDMV.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidateVehicleForDMV.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
