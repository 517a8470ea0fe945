' Sends the key of a policy image (policy id, image number and version id) plus a transaction type
' and two flags, and gets back a single success flag. RequestData and ResponseData are
' DataContract bodies, and Request and Response carry them in message contracts through
' RequestBase and ResponseBase. Every member has EmitDefaultValue False. As a result, an integer
' of 0, a False flag or an enum whose underlying value is 0 is left out of the XML and read back
' as that same default.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.ConvertPolicyForRenewal

    <DataContract(), KnownType(GetType(Enums.TransType))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer
        Public Property PolicyImageNum As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal Value As Integer)
                m_PolicyImageNum = Value
            End Set
        End Property


        ''' <summary>
        ''' An enum member whose underlying value is 0 is dropped from the message. The receiver
        ''' therefore sees 0 both for an explicit zero member and for an omitted one.
        ''' </summary>
        <DataMember(Name:="TransType", EmitDefaultValue:=False)> _
            Private m_TransType As Enums.TransType
        Public Property TransType As Enums.TransType
            Get
                Return m_TransType
            End Get
            Set(ByVal Value As Enums.TransType)
                m_TransType = Value
            End Set
        End Property

        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Private m_VersionId As Integer
        Public Property VersionId As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal Value As Integer)
                m_VersionId = Value
            End Set
        End Property


        <DataMember(Name:="Reapplying", EmitDefaultValue:=False)>
        Private m_Reapplying As Boolean
        Public Property Reapplying As Boolean
            Get
                Return m_Reapplying
            End Get
            Set(value As Boolean)
                m_Reapplying = value
            End Set
        End Property

        <DataMember(Name:="VersionInvalid", EmitDefaultValue:=False)>
        Private m_VersionInvalid As Boolean = False
        Public Property VersionInvalid As Boolean
            Get
                Return m_VersionInvalid
            End Get
            Set(value As Boolean)
                m_VersionInvalid = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal Value As Boolean)
                m_Success = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="ConvertPolicyForRenewal.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ConvertPolicyForRenewal.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
